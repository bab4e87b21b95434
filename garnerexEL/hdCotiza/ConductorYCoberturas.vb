' Defines data contracts, exchanged through DataContractSerializer, for a driver's personal
' details, an extra adjustment key, a few extra string fields, a coverage package and its premium
' totals. Each class is a property bag: a private field per member, a public property marked as a
' data member, and a setter that stores the value and then raises PropertyChanged only when the
' new value differs from the stored one. DatosConductor nests a NombresConducor and
' PaqueteCoberturas nests a Totales, so a serialized driver or package carries those objects as
' child elements. Every class keeps incoming elements it does not recognise in ExtensionData, so
' they are written back out when the object is serialized again.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' The DataContract Name and namespace fix the XML element name, so renaming the VB class
    ''' leaves the wire contract unchanged. Serializable together with OptionalField also lets the
    ''' formatter-based serializers handle the type, and DebuggerStepThrough makes the debugger step
    ''' over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosConductor", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class DatosConductor
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements from incoming XML that match no data member. NonSerialized keeps the
        ''' field out of formatter-based serialization, so only the data contract path, through
        ''' IExtensibleDataObject, carries it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization of data that lacks this field leave
        ''' it at its default instead of failing. The same holds for every field marked this way
        ''' below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApellidoPaternoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApellidoMaternoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombresField As NombresConducor
        
        ''' <summary>
        ''' Stays Date.MinValue until it is assigned, and a value-type member is always written, so
        ''' an unset birth date goes out as that minimum date rather than being left out.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaDeNacimientoField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RFCField As String
        
        ''' <summary>
        ''' Sexo and Ocupacion are plain integer codes with no range check in this class. An unset
        ''' value is sent as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SexoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstadoCivilField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OcupacionField As Integer
        
        ''' <summary>
        ''' Starts as False, so on the wire an unset value cannot be told apart from an explicit
        ''' False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CuentaConCocheraField As Boolean
        
        ''' <summary>
        ''' Browsable(False) hides ExtensionData from designers and property grids. Unlike the data
        ''' members, its setter raises no change notification.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' The serializer assigns this during deserialization and reads it back when
                ' writing. Replacing or clearing it discards the preserved unknown elements.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A member without Order sorts before every member that has an explicit Order, so
        ''' ApellidoPaterno is written first. ApellidoMaterno, with Order 1, follows it even though
        ''' its name sorts earlier. No Name is given, so renaming a property renames its XML
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApellidoPaterno() As String
            Get
                Return Me.ApellidoPaternoField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning a new string
                ' instance with the same text still stores it and raises PropertyChanged.
                ' Assigning the same instance, or Nothing over Nothing, does neither.
                If (Object.ReferenceEquals(Me.ApellidoPaternoField, value) <> true) Then
                    Me.ApellidoPaternoField = value
                    ' The field is updated before the event fires, so handlers that read
                    ' ApellidoPaterno see the new value.
                    Me.RaisePropertyChanged("ApellidoPaterno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property ApellidoMaterno() As String
            Get
                Return Me.ApellidoMaternoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApellidoMaternoField, value) <> true) Then
                    Me.ApellidoMaternoField = value
                    Me.RaisePropertyChanged("ApellidoMaterno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Nombres() As NombresConducor
            Get
                Return Me.NombresField
            End Get
            Set
                ' Only replacing the NombresConducor instance raises "Nombres". Editing
                ' PrimerNombre or SegundoNombre on the nested object raises that object's own
                ' event and nothing on DatosConductor.
                If (Object.ReferenceEquals(Me.NombresField, value) <> true) Then
                    Me.NombresField = value
                    Me.RaisePropertyChanged("Nombres")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3 places the birth date after Nombres (Order 2) and before RFC (Order 4) in the
        ''' XML, whatever the declaration order in the class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property FechaDeNacimiento() As Date
            Get
                Return Me.FechaDeNacimientoField
            End Get
            Set
                ' DateTime.Equals compares ticks only. Setting the same instant with a different
                ' Kind, for example Utc where Local was stored, counts as no change, so the old
                ' Kind is kept and no event fires.
                If (Me.FechaDeNacimientoField.Equals(value) <> true) Then
                    Me.FechaDeNacimientoField = value
                    Me.RaisePropertyChanged("FechaDeNacimiento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property Sexo() As Integer
            Get
                Return Me.SexoField
            End Get
            Set
                ' Value-type members compare with Equals, so setting 2 when 2 is stored raises
                ' nothing. Setting 0 on a fresh object also raises nothing, because 0 is already
                ' the default.
                If (Me.SexoField.Equals(value) <> true) Then
                    Me.SexoField = value
                    Me.RaisePropertyChanged("Sexo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EstadoCivil is a string, unlike the integer Sexo and Ocupacion, so it uses the reference
        ''' check and starts as Nothing rather than 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property EstadoCivil() As String
            Get
                Return Me.EstadoCivilField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EstadoCivilField, value) <> true) Then
                    Me.EstadoCivilField = value
                    Me.RaisePropertyChanged("EstadoCivil")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property Ocupacion() As Integer
            Get
                Return Me.OcupacionField
            End Get
            Set
                If (Me.OcupacionField.Equals(value) <> true) Then
                    Me.OcupacionField = value
                    Me.RaisePropertyChanged("Ocupacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property CuentaConCochera() As Boolean
            Get
                Return Me.CuentaConCocheraField
            End Get
            Set
                ' Setting False on a new object is not treated as a change, because the field
                ' already starts False.
                If (Me.CuentaConCocheraField.Equals(value) <> true) Then
                    Me.CuentaConCocheraField = value
                    Me.RaisePropertyChanged("CuentaConCochera")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event creates the hidden PropertyChangedEvent delegate field, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copies the delegate to a local before testing it, so a handler detached on another
        ''' thread between the test and the call cannot leave a Nothing delegate to invoke. The name
        ''' passed must match the property name exactly for listeners that filter on it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. A handler that throws
                ' propagates out of the property setter after the field has already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a single integer, IdConductoCobro, under the contract name given. An unset instance
    ''' serializes that value as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AjusteAdicional", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class AjusteAdicional
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdConductoCobroField As Integer
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With a single member, element order does not matter here. The element name is the
        ''' property name, so renaming the property breaks the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdConductoCobro() As Integer
            Get
                Return Me.IdConductoCobroField
            End Get
            Set
                ' As in the other classes, setting the value already stored, including 0 on a new
                ' object, raises no event.
                If (Me.IdConductoCobroField.Equals(value) <> true) Then
                    Me.IdConductoCobroField = value
                    Me.RaisePropertyChanged("IdConductoCobro")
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
    ''' Holds three string members, each Nothing until it is assigned. Because emitting default
    ''' values is left on, a Nothing string is still written as an element marked nil rather than
    ''' omitted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosAdicionalesGLM", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class DatosAdicionalesGLM
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RenovacionesField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idRemolqueField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CPCirculacionField As String
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Renovaciones and idRemolque share the default order, so DataContractSerializer sorts
        ''' them by ordinal name comparison. Uppercase "R" precedes lowercase "i", so Renovaciones
        ''' is written before idRemolque, followed by CPCirculacion with Order 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Renovaciones() As String
            Get
                Return Me.RenovacionesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RenovacionesField, value) <> true) Then
                    Me.RenovacionesField = value
                    Me.RaisePropertyChanged("Renovaciones")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property idRemolque() As String
            Get
                Return Me.idRemolqueField
            End Get
            Set
                ' XML names are case-sensitive, and the element takes the property's
                ' lowercase-initial name exactly, so changing its casing changes the wire name.
                If (Object.ReferenceEquals(Me.idRemolqueField, value) <> true) Then
                    Me.idRemolqueField = value
                    Me.RaisePropertyChanged("idRemolque")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 with no member at Order 1 is valid, because only the relative order of the
        ''' values counts.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property CPCirculacion() As String
            Get
                Return Me.CPCirculacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CPCirculacionField, value) <> true) Then
                    Me.CPCirculacionField = value
                    Me.RaisePropertyChanged("CPCirculacion")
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
    ''' Nested inside DatosConductor.Nombres. Both members lack Order and sort by name, so
    ''' PrimerNombre is written before SegundoNombre.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="NombresConducor", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class NombresConducor
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimerNombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SegundoNombreField As String
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrimerNombre() As String
            Get
                Return Me.PrimerNombreField
            End Get
            Set
                ' The same reference check applies: Nothing over Nothing is no change, but any
                ' different string instance is a change.
                If (Object.ReferenceEquals(Me.PrimerNombreField, value) <> true) Then
                    Me.PrimerNombreField = value
                    Me.RaisePropertyChanged("PrimerNombre")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SegundoNombre() As String
            Get
                Return Me.SegundoNombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SegundoNombreField, value) <> true) Then
                    Me.SegundoNombreField = value
                    Me.RaisePropertyChanged("SegundoNombre")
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
    ''' Groups a package key and description with several nested contracts and an array. Every
    ''' reference-typed member starts as Nothing and is written as nil until it is assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaqueteCoberturas", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class PaqueteCoberturas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        ''' <summary>
        ''' The three Coberturas members are separate fields of the same type. Assigning one
        ''' instance to two of them makes both properties refer to the same object, so an edit made
        ''' through one shows through the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoberturasObligatoriasField As Coberturas
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VigenciaField As Vigencia
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoberturasObligatoriasOpcionalesField As Coberturas
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoberturasOpcionalesField As Coberturas
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalesField As Totales
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RecibosField As Recibos
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AjusteField As Ajuste
        
        ''' <summary>
        ''' The getter hands out the stored array itself, so writing an element through it changes
        ''' this object without raising PropertyChanged. Only assigning a different array, or
        ''' Nothing, raises the event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListaDatosFormasPagosField() As DatosFormasPagos
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private condicionesField As CondicionesTarificar
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Clave and Descripcion have no Order, so they are written first by name, Clave then
        ''' Descripcion, followed by the members at Order 2 through 10.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set
                ' An unset Clave is 0, and setting 0 on a new object raises nothing.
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
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property CoberturasObligatorias() As Coberturas
            Get
                Return Me.CoberturasObligatoriasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CoberturasObligatoriasField, value) <> true) Then
                    Me.CoberturasObligatoriasField = value
                    Me.RaisePropertyChanged("CoberturasObligatorias")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Vigencia() As Vigencia
            Get
                Return Me.VigenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VigenciaField, value) <> true) Then
                    Me.VigenciaField = value
                    Me.RaisePropertyChanged("Vigencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property CoberturasObligatoriasOpcionales() As Coberturas
            Get
                Return Me.CoberturasObligatoriasOpcionalesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CoberturasObligatoriasOpcionalesField, value) <> true) Then
                    Me.CoberturasObligatoriasOpcionalesField = value
                    Me.RaisePropertyChanged("CoberturasObligatoriasOpcionales")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property CoberturasOpcionales() As Coberturas
            Get
                Return Me.CoberturasOpcionalesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CoberturasOpcionalesField, value) <> true) Then
                    Me.CoberturasOpcionalesField = value
                    Me.RaisePropertyChanged("CoberturasOpcionales")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing the Totales object raises "Totales". Changing an amount inside it notifies
        ''' only the nested object's own listeners.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property Totales() As Totales
            Get
                Return Me.TotalesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TotalesField, value) <> true) Then
                    Me.TotalesField = value
                    Me.RaisePropertyChanged("Totales")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property Recibos() As Recibos
            Get
                Return Me.RecibosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RecibosField, value) <> true) Then
                    Me.RecibosField = value
                    Me.RaisePropertyChanged("Recibos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property Ajuste() As Ajuste
            Get
                Return Me.AjusteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AjusteField, value) <> true) Then
                    Me.AjusteField = value
                    Me.RaisePropertyChanged("Ajuste")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as a list element holding one child per array item. An empty array and
        ''' Nothing produce different XML: an empty element versus one marked nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public Property ListaDatosFormasPagos() As DatosFormasPagos()
            Get
                Return Me.ListaDatosFormasPagosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ListaDatosFormasPagosField, value) <> true) Then
                    Me.ListaDatosFormasPagosField = value
                    Me.RaisePropertyChanged("ListaDatosFormasPagos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The lowercase property name is the element name, so "condiciones" must keep that casing
        ''' to match the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public Property condiciones() As CondicionesTarificar
            Get
                Return Me.condicionesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.condicionesField, value) <> true) Then
                    Me.condicionesField = value
                    Me.RaisePropertyChanged("condiciones")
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
    ''' Holds six Decimal amounts: PrimaNeta, with no Order, is written first, then the others at
    ''' Order 1 through 5. No amount is computed from the others here, so PrimaTotal is whatever the
    ''' caller or the deserializer sets.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Totales", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class Totales
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Every amount starts at 0, so an unset Totales serializes all six as zero rather than
        ''' omitting them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaNetaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescuentoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FinanciamientoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DerechoPolizaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IVAField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaTotalField As Decimal
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrimaNeta() As Decimal
            Get
                Return Me.PrimaNetaField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. With 100.0 stored, setting
                ' 100.00 counts as no change, so the stored one-decimal scale is kept and no event
                ' fires.
                If (Me.PrimaNetaField.Equals(value) <> true) Then
                    Me.PrimaNetaField = value
                    Me.RaisePropertyChanged("PrimaNeta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Descuento() As Decimal
            Get
                Return Me.DescuentoField
            End Get
            Set
                If (Me.DescuentoField.Equals(value) <> true) Then
                    Me.DescuentoField = value
                    Me.RaisePropertyChanged("Descuento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Financiamiento() As Decimal
            Get
                Return Me.FinanciamientoField
            End Get
            Set
                If (Me.FinanciamientoField.Equals(value) <> true) Then
                    Me.FinanciamientoField = value
                    Me.RaisePropertyChanged("Financiamiento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property DerechoPoliza() As Decimal
            Get
                Return Me.DerechoPolizaField
            End Get
            Set
                If (Me.DerechoPolizaField.Equals(value) <> true) Then
                    Me.DerechoPolizaField = value
                    Me.RaisePropertyChanged("DerechoPoliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property IVA() As Decimal
            Get
                Return Me.IVAField
            End Get
            Set
                If (Me.IVAField.Equals(value) <> true) Then
                    Me.IVAField = value
                    Me.RaisePropertyChanged("IVA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property PrimaTotal() As Decimal
            Get
                Return Me.PrimaTotalField
            End Get
            Set
                ' The same value comparison applies to PrimaTotal: a value that differs only in
                ' trailing zeros does not replace the stored amount.
                If (Me.PrimaTotalField.Equals(value) <> true) Then
                    Me.PrimaTotalField = value
                    Me.RaisePropertyChanged("PrimaTotal")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Carries the same thread-copy pattern as the other classes. Each class declares its own
        ''' copy because none of them shares a base type other than Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
