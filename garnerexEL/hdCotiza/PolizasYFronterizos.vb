' Defines the data contracts that a quotation and policy service exchanges, all under one XML
' namespace. Two classes derive from List(Of T) and serialize as collections with fixed element
' names. Four classes store each value in a private field and expose it through a DataMember
' property whose setter raises PropertyChanged only when the stored value changes.
' MultiInformacionPoliza holds a policy list plus two message collections, Movimiento pairs one
' vehicle record with an array of packages, and DatosCotizacionFronterizos carries a user, a VIN
' and a postal code. Each class keeps unrecognised incoming elements in ExtensionData, so that
' reading and then writing an object does not drop them.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    ''' <summary>
    ''' A collection contract whose ItemName equals its Name, so each element inside a
    ''' ListaDatosCotizacion element is itself written as a ListaDatosCotizacion element, not as
    ''' DatosCotizacion. An empty list serializes as an empty wrapper element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaDatosCotizacion", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="ListaDatosCotizacion"),  _
     System.SerializableAttribute()>  _
    Public Class ListaDatosCotizacion
        Inherits System.Collections.Generic.List(Of garnerex.EL.hdCotiza.DatosCotizacion)
        
    End Class
    
    ''' <summary>
    ''' Response shape that carries a list of policy records together with two separate Mensajes
    ''' collections, one for general messages and one for errores. The DataContractSerializer writes
    ''' members without an Order first, alphabetically, and then members by ascending Order, so the
    ''' XML sequence is listaInformacionPoliza, mensajes, errores.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MultiInformacionPoliza", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class MultiInformacionPoliza
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of SerializableAttribute-based serialization;
        ''' the DataContractSerializer reaches it through the IExtensibleDataObject property
        ''' instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatters that honour SerializableAttribute read older streams that
        ''' lack this field, leaving it Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private listaInformacionPolizaField As garnerex.EL.hdCotiza.ListaInformacionPoliza
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField As garnerex.EL.hdCotiza.Mensajes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private erroresField As garnerex.EL.hdCotiza.Mensajes
        
        ''' <summary>
        ''' Filled by the DataContractSerializer with any elements it did not map to a member, and
        ''' written back out on the next serialization. The setter raises no PropertyChanged, unlike
        ''' the data members.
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
        Public Property listaInformacionPoliza() As garnerex.EL.hdCotiza.ListaInformacionPoliza
            Get
                Return Me.listaInformacionPolizaField
            End Get
            Set
                ' For reference types the change test is reference identity, so assigning a
                ' different ListaInformacionPoliza instance raises the event even if its contents
                ' are equal, and adding items to the existing list raises nothing.
                If (Object.ReferenceEquals(Me.listaInformacionPolizaField, value) <> true) Then
                    Me.listaInformacionPolizaField = value
                    Me.RaisePropertyChanged("listaInformacionPoliza")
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
        ''' Order:=2 places errores after the two unordered members; the numbers need not be
        ''' contiguous, since only their relative order matters.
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
        
        ''' <summary>
        ''' Raised once per effective change, with the property name as it is spelled in the class,
        ''' which lets bound views refresh a single member.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work the same whether or
        ''' not anything listens.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Collection contract whose items are written as InformacionPoliza elements inside a
    ''' ListaInformacionPoliza wrapper; MultiInformacionPoliza.listaInformacionPoliza holds an
    ''' instance of it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaInformacionPoliza", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="InformacionPoliza"),  _
     System.SerializableAttribute()>  _
    Public Class ListaInformacionPoliza
        Inherits System.Collections.Generic.List(Of garnerex.EL.hdCotiza.InformacionPoliza)
        
    End Class
    
    ''' <summary>
    ''' Request shape made of a user name, a VIN and a postal code. Usuario and VIN carry no Order
    ''' and are written first in alphabetical order (U before V), followed by CodigoPostal at Order
    ''' 2.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosCotizacionFronterizos", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class DatosCotizacionFronterizos
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VINField As String
        
        ''' <summary>
        ''' Held as an Integer, so a value such as 01000 is stored as 1000 and written back without
        ''' its leading zero; when the element is absent the value stays 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodigoPostalField As Integer
        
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
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                ' Strings are compared by reference, not by text, so assigning a separately built
                ' string with the same characters still raises PropertyChanged for Usuario.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VIN() As String
            Get
                Return Me.VINField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VINField, value) <> true) Then
                    Me.VINField = value
                    Me.RaisePropertyChanged("VIN")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property CodigoPostal() As Integer
            Get
                Return Me.CodigoPostalField
            End Get
            Set
                ' Value types are compared with Equals, so setting CodigoPostal from 64000 to
                ' 64000 raises no event, while changing it to 64010 raises one.
                If (Me.CodigoPostalField.Equals(value) <> true) Then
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
    ''' Pairs one DatosVehiculoFronterizo with an array of PaqueteFronterizo. Both members have no
    ''' Order, so DatosVehiculo is written before Paquete by alphabetical sorting.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Movimiento", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class Movimiento
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DatosVehiculoField As garnerex.EL.hdCotiza.DatosVehiculoFronterizo
        
        ''' <summary>
        ''' Kept as a plain array rather than a List, so its length is fixed once it is assigned,
        ''' and a Nothing array and an empty array are distinct states.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteField() As garnerex.EL.hdCotiza.PaqueteFronterizo
        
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
        Public Property DatosVehiculo() As garnerex.EL.hdCotiza.DatosVehiculoFronterizo
            Get
                Return Me.DatosVehiculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DatosVehiculoField, value) <> true) Then
                    Me.DatosVehiculoField = value
                    Me.RaisePropertyChanged("DatosVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Paquete() As garnerex.EL.hdCotiza.PaqueteFronterizo()
            Get
                Return Me.PaqueteField
            End Get
            Set
                ' Only replacing the whole array is detected; writing to an element in place, for
                ' example Paquete(0) = x, raises no PropertyChanged.
                If (Object.ReferenceEquals(Me.PaqueteField, value) <> true) Then
                    Me.PaqueteField = value
                    Me.RaisePropertyChanged("Paquete")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Vehicle record with a fixed XML sequence: Serie comes first because it has no Order, then
    ''' Modelo through SumaAsegurada follow Orders 1 to 7. Integer and Decimal members default to 0
    ''' when their element is missing, so 0 cannot be told apart from an omitted value.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosVehiculoFronterizo", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class DatosVehiculoFronterizo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SerieField As String
        
        ''' <summary>
        ''' A value field, so an omitted Modelo deserializes as 0 rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModeloField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionVehiculoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProductoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoAutoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PjeIVAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumaAseguradaField As Decimal
        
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
        ''' The only member without an Order here, so it is written ahead of all the ordered members
        ''' even though it is declared the same way.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Serie() As String
            Get
                Return Me.SerieField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SerieField, value) <> true) Then
                    Me.SerieField = value
                    Me.RaisePropertyChanged("Serie")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Orders 1 through 7 fix the positions of the remaining members; inserting a new member
        ''' between them requires choosing an Order that keeps the intended sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Modelo() As Integer
            Get
                Return Me.ModeloField
            End Get
            Set
                ' Equals on an Integer compares values, so assigning the current Modelo again is
                ' ignored and raises no event.
                If (Me.ModeloField.Equals(value) <> true) Then
                    Me.ModeloField = value
                    Me.RaisePropertyChanged("Modelo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Version() As String
            Get
                Return Me.VersionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VersionField, value) <> true) Then
                    Me.VersionField = value
                    Me.RaisePropertyChanged("Version")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property DescripcionVehiculo() As String
            Get
                Return Me.DescripcionVehiculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionVehiculoField, value) <> true) Then
                    Me.DescripcionVehiculoField = value
                    Me.RaisePropertyChanged("DescripcionVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Producto() As Integer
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
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property TipoAuto() As String
            Get
                Return Me.TipoAutoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoAutoField, value) <> true) Then
                    Me.TipoAutoField = value
                    Me.RaisePropertyChanged("TipoAuto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as Integer, so it can hold only whole numbers; anything fractional has to be
        ''' rounded before it is assigned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property PjeIVA() As Integer
            Get
                Return Me.PjeIVAField
            End Get
            Set
                If (Me.PjeIVAField.Equals(value) <> true) Then
                    Me.PjeIVAField = value
                    Me.RaisePropertyChanged("PjeIVA")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps the amount in base ten, so a value such as 150000.50 round-trips exactly;
        ''' Equals treats 1.0 and 1.00 as equal, so changing only the scale raises no event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own copy of this helper and of the event, because no common base
        ''' class is shared; a new property must call it with its exact name to notify listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
