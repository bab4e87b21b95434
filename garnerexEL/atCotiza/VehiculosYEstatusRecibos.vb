' Defines five data contract classes that carry values to and from an external XML service through
' the System.Runtime.Serialization data contract serializer. Each class keeps one private backing
' field per property and exposes it through a property marked DataMember with IsRequired. Each
' setter raises PropertyChanged only when the new value differs from the stored one. Each class
' also keeps an ExtensionData slot, so XML elements the contract does not list survive a
' read-then-write round trip. The classes share no state, call nothing outside themselves and
' validate nothing, so every value passes through exactly as set or received.
Namespace atCotiza

    ''' <summary>
    ''' Record2 holds two nullable Long codes and a description. The contract Name and Namespace,
    ''' not the VB class name, decide the XML element names, so renaming the class is harmless,
    ''' while changing either argument stops it matching the service's messages. DebuggerStepThrough
    ''' makes the debugger step over these members, so breakpoints inside them are the only way to
    ''' stop here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Record2", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Record2
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized leaves this field out when the Serializable attribute's field-based
        ''' serialization is used, so unknown elements kept here are dropped on that path; the data
        ''' contract serializer still reads and writes them.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nullable(Of Long) lets an absent value (Nothing) be told apart from 0; when it is
        ''' Nothing, the serializer writes the element as nil rather than leaving it out.
        ''' </summary>
        Private cve_categoriaField As System.Nullable(Of Long)
        
        Private cve_subtipoField As System.Nullable(Of Long)
        
        Private descripcionField As String
        
        ''' <summary>
        ''' On read, the serializer puts any elements it could not map to a DataMember here; on
        ''' write, it emits them again. Browsable(false) hides it from property grids. Its setter
        ''' raises no change event, unlike the data properties.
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
        ''' IsRequired means deserializing XML that lacks this element throws a
        ''' SerializationException; a nil element is still accepted, because the type is nullable.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_categoria() As System.Nullable(Of Long)
            Get
                Return Me.cve_categoriaField
            End Get
            Set
                ' Nullable Equals compares both HasValue and the value. With the field at 5,
                ' assigning 5 raises nothing, assigning 7 raises the event, and assigning Nothing
                ' while already Nothing raises nothing.
                If (Me.cve_categoriaField.Equals(value) <> true) Then
                    ' The field is stored before the event fires, so handlers that read the
                    ' property see the new value.
                    Me.cve_categoriaField = value
                    Me.RaisePropertyChanged("cve_categoria")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_subtipo() As System.Nullable(Of Long)
            Get
                Return Me.cve_subtipoField
            End Get
            Set
                If (Me.cve_subtipoField.Equals(value) <> true) Then
                    Me.cve_subtipoField = value
                    Me.RaisePropertyChanged("cve_subtipo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Strings are reference types, so a missing description shows up as Nothing, not as an
        ''' empty string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                ' The comparison is by reference, not by text. Assigning the same string instance,
                ' or Nothing over Nothing, raises nothing. A different instance with identical
                ' text counts as a change and raises the event.
                If (Object.ReferenceEquals(Me.descripcionField, value) <> true) Then
                    Me.descripcionField = value
                    Me.RaisePropertyChanged("descripcion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' With no subscribers attached, VB's RaiseEvent does nothing, so setters work without
        ''' anyone listening.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter funnels through here with its own property name as a literal; the name must
        ''' match the property exactly, or bound listeners will refresh the wrong thing or nothing.
        ''' It is Protected, so derived classes can raise the event too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Record5 carries a user name, a password and three nullable Long codes. It shares the
    ''' cve_categoria element name with Record2, but its subtype element is named subtipo, not
    ''' cve_subtipo, so the two contracts do not map onto each other by name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Record5", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Record5
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The password is stored and serialized exactly as assigned, as plain element text;
        ''' nothing in this class transforms it.
        ''' </summary>
        Private VG_PasswordField As String
        
        Private VG_UsuarioField As String
        
        Private cve_categoriaField As System.Nullable(Of Long)
        
        Private cve_marcaField As System.Nullable(Of Long)
        
        Private subtipoField As System.Nullable(Of Long)
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property VG_Password() As String
            Get
                Return Me.VG_PasswordField
            End Get
            Set
                ' This is a reference comparison, as elsewhere in this file: reassigning a new
                ' string with the same characters still raises PropertyChanged for VG_Password.
                If (Object.ReferenceEquals(Me.VG_PasswordField, value) <> true) Then
                    Me.VG_PasswordField = value
                    Me.RaisePropertyChanged("VG_Password")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like every member here, the user name is required on deserialization; an incoming
        ''' message without it fails rather than leaving the property as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property VG_Usuario() As String
            Get
                Return Me.VG_UsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VG_UsuarioField, value) <> true) Then
                    Me.VG_UsuarioField = value
                    Me.RaisePropertyChanged("VG_Usuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_categoria() As System.Nullable(Of Long)
            Get
                Return Me.cve_categoriaField
            End Get
            Set
                If (Me.cve_categoriaField.Equals(value) <> true) Then
                    Me.cve_categoriaField = value
                    Me.RaisePropertyChanged("cve_categoria")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_marca() As System.Nullable(Of Long)
            Get
                Return Me.cve_marcaField
            End Get
            Set
                ' Nullable comparison: going from Nothing to 0 is a change and raises the event,
                ' because HasValue differs even though 0 is the default Long.
                If (Me.cve_marcaField.Equals(value) <> true) Then
                    Me.cve_marcaField = value
                    Me.RaisePropertyChanged("cve_marca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property subtipo() As System.Nullable(Of Long)
            Get
                Return Me.subtipoField
            End Get
            Set
                ' This backs the element named subtipo, so a value read from Record2's cve_subtipo
                ' must be copied across by the caller; nothing here links the two.
                If (Me.subtipoField.Equals(value) <> true) Then
                    Me.subtipoField = value
                    Me.RaisePropertyChanged("subtipo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Record4 describes a vehicle with two text fields, a nullable Long identifier and a text
    ''' date. The data members are ordered alphabetically by name in the XML, which matches the
    ''' declaration order here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Record4", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Record4
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' cve_amis is a String rather than a number, so whatever characters arrive are kept
        ''' unchanged.
        ''' </summary>
        Private cve_amisField As String
        
        Private cve_vehiculoField As System.Nullable(Of Long)
        
        Private des_vehiculoField As String
        
        ''' <summary>
        ''' fecalta is held as text; no date parsing or format check happens in this class, so its
        ''' format is whatever the sender supplied.
        ''' </summary>
        Private fecaltaField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_amis() As String
            Get
                Return Me.cve_amisField
            End Get
            Set
                If (Object.ReferenceEquals(Me.cve_amisField, value) <> true) Then
                    Me.cve_amisField = value
                    Me.RaisePropertyChanged("cve_amis")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_vehiculo() As System.Nullable(Of Long)
            Get
                Return Me.cve_vehiculoField
            End Get
            Set
                ' For example, with cve_vehiculo at 1200, setting 1200 again is silent and setting
                ' Nothing raises the event, since Nullable Equals sees HasValue change.
                If (Me.cve_vehiculoField.Equals(value) <> true) Then
                    Me.cve_vehiculoField = value
                    Me.RaisePropertyChanged("cve_vehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property des_vehiculo() As String
            Get
                Return Me.des_vehiculoField
            End Get
            Set
                ' The description is compared by reference, so a freshly built but identical
                ' string still triggers notification.
                If (Object.ReferenceEquals(Me.des_vehiculoField, value) <> true) Then
                    Me.des_vehiculoField = value
                    Me.RaisePropertyChanged("des_vehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property fecalta() As String
            Get
                Return Me.fecaltaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.fecaltaField, value) <> true) Then
                    Me.fecaltaField = value
                    Me.RaisePropertyChanged("fecalta")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Datos_pet carries seven nullable Long numbers, plus Sucursal, Usuario and Password as
    ''' strings. Because every member is IsRequired, a serialized instance always contains all ten
    ''' elements, with nil for unset ones, and a received message missing any of them fails to
    ''' deserialize.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Datos_pet", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Datos_pet
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A new instance starts with every nullable field as Nothing, so each one serializes as
        ''' nil until it is assigned.
        ''' </summary>
        Private AEmisionField As System.Nullable(Of Long)
        
        Private EndosoField As System.Nullable(Of Long)
        
        Private IncisoField As System.Nullable(Of Long)
        
        Private LineaField As System.Nullable(Of Long)
        
        Private NoReexpField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The password string is kept and emitted as given, with the same reference-based change
        ''' check as the other strings.
        ''' </summary>
        Private PasswordField As String
        
        Private PolizaField As System.Nullable(Of Long)
        
        Private ProductoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Sucursal is the only identifier-like member typed as String here, so it is passed
        ''' through as text with no numeric conversion.
        ''' </summary>
        Private SucursalField As String
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property AEmision() As System.Nullable(Of Long)
            Get
                Return Me.AEmisionField
            End Get
            Set
                ' If AEmission is unset and 2020 is assigned, Equals returns False and the event
                ' fires once; assigning 2020 a second time is silent.
                If (Me.AEmisionField.Equals(value) <> true) Then
                    Me.AEmisionField = value
                    Me.RaisePropertyChanged("AEmision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Endoso() As System.Nullable(Of Long)
            Get
                Return Me.EndosoField
            End Get
            Set
                If (Me.EndosoField.Equals(value) <> true) Then
                    Me.EndosoField = value
                    Me.RaisePropertyChanged("Endoso")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Inciso() As System.Nullable(Of Long)
            Get
                Return Me.IncisoField
            End Get
            Set
                If (Me.IncisoField.Equals(value) <> true) Then
                    Me.IncisoField = value
                    Me.RaisePropertyChanged("Inciso")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Linea() As System.Nullable(Of Long)
            Get
                Return Me.LineaField
            End Get
            Set
                If (Me.LineaField.Equals(value) <> true) Then
                    Me.LineaField = value
                    Me.RaisePropertyChanged("Linea")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property NoReexp() As System.Nullable(Of Long)
            Get
                Return Me.NoReexpField
            End Get
            Set
                If (Me.NoReexpField.Equals(value) <> true) Then
                    Me.NoReexpField = value
                    Me.RaisePropertyChanged("NoReexp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Poliza() As System.Nullable(Of Long)
            Get
                Return Me.PolizaField
            End Get
            Set
                ' Poliza follows the same rule: only a change in HasValue or in the numeric value
                ' raises PropertyChanged.
                If (Me.PolizaField.Equals(value) <> true) Then
                    Me.PolizaField = value
                    Me.RaisePropertyChanged("Poliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Producto() As System.Nullable(Of Long)
            Get
                Return Me.ProductoField
            End Get
            Set
                If (Me.ProductoField.Equals(value) <> true) Then
                    Me.ProductoField = value
                    Me.RaisePropertyChanged("Producto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Sucursal() As String
            Get
                Return Me.SucursalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SucursalField, value) <> true) Then
                    Me.SucursalField = value
                    Me.RaisePropertyChanged("Sucursal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                ' Usuario is compared by reference, so reassigning an identical but separate
                ' string raises the event.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Recibos4 holds three dates as text, five amounts as Double, and a nullable Long status and
    ''' number. The amounts are plain Double, not nullable, so an incoming nil for them cannot be
    ''' stored and makes deserialization fail, while a new instance starts them at 0.0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Recibos4", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Recibos4
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The status date is kept as text, with no parsing or validation here.
        ''' </summary>
        Private RFecStatusField As String
        
        Private RFechaFinField As String
        
        Private RFechaIniField As String
        
        ''' <summary>
        ''' As a Double, this defaults to 0.0, so an unset amount cannot be told apart from a real
        ''' zero.
        ''' </summary>
        Private RGastosField As Double
        
        Private RIvaField As Double
        
        Private RPrimaField As Double
        
        Private RPrimaTotField As Double
        
        Private RRecargosField As Double
        
        Private RStatusField As System.Nullable(Of Long)
        
        Private ReciboField As System.Nullable(Of Long)
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFecStatus() As String
            Get
                Return Me.RFecStatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFecStatusField, value) <> true) Then
                    Me.RFecStatusField = value
                    Me.RaisePropertyChanged("RFecStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFechaFin() As String
            Get
                Return Me.RFechaFinField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFechaFinField, value) <> true) Then
                    Me.RFechaFinField = value
                    Me.RaisePropertyChanged("RFechaFin")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFechaIni() As String
            Get
                Return Me.RFechaIniField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFechaIniField, value) <> true) Then
                    Me.RFechaIniField = value
                    Me.RaisePropertyChanged("RFechaIni")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RGastos() As Double
            Get
                Return Me.RGastosField
            End Get
            Set
                ' Double Equals treats NaN as equal to NaN and 0.0 as equal to -0.0, so neither
                ' reassignment raises the event. Otherwise the match is exact, so 100.0 against
                ' 100.00000000000001 counts as a change.
                If (Me.RGastosField.Equals(value) <> true) Then
                    Me.RGastosField = value
                    Me.RaisePropertyChanged("RGastos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RIva() As Double
            Get
                Return Me.RIvaField
            End Get
            Set
                ' Same exact floating-point comparison. Amounts are binary doubles, so 0.1 + 0.2
                ' stored here is not bit-identical to 0.3 and would notify.
                If (Me.RIvaField.Equals(value) <> true) Then
                    Me.RIvaField = value
                    Me.RaisePropertyChanged("RIva")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RPrima() As Double
            Get
                Return Me.RPrimaField
            End Get
            Set
                If (Me.RPrimaField.Equals(value) <> true) Then
                    Me.RPrimaField = value
                    Me.RaisePropertyChanged("RPrima")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RPrimaTot() As Double
            Get
                Return Me.RPrimaTotField
            End Get
            Set
                ' Nothing in this class derives the total from the premium, surcharges, expenses
                ' and tax; it holds only what was set or received, and the parts need not add up
                ' to it.
                If (Me.RPrimaTotField.Equals(value) <> true) Then
                    Me.RPrimaTotField = value
                    Me.RaisePropertyChanged("RPrimaTot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RRecargos() As Double
            Get
                Return Me.RRecargosField
            End Get
            Set
                If (Me.RRecargosField.Equals(value) <> true) Then
                    Me.RRecargosField = value
                    Me.RaisePropertyChanged("RRecargos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RStatus() As System.Nullable(Of Long)
            Get
                Return Me.RStatusField
            End Get
            Set
                ' RStatus is nullable Long, so a nil status in the message is kept as Nothing,
                ' unlike the Double amounts above.
                If (Me.RStatusField.Equals(value) <> true) Then
                    Me.RStatusField = value
                    Me.RaisePropertyChanged("RStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Recibo() As System.Nullable(Of Long)
            Get
                Return Me.ReciboField
            End Get
            Set
                ' Recibo follows the nullable rule: Nothing to 0 notifies, 0 to 0 does not.
                If (Me.ReciboField.Equals(value) <> true) Then
                    Me.ReciboField = value
                    Me.RaisePropertyChanged("Recibo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is the same notifier as in the other classes; each class declares its own, because
        ''' they share no base type beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
