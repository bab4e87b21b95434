' Defines serializable data contracts for exchanging catalog details, vehicle type identifiers, a
' detailed vehicle record and package configurations with a service under one shared XML
' namespace. Each class keeps its values in private backing fields and exposes them through
' DataMember properties. Each property setter compares the new value with the stored one and calls
' RaisePropertyChanged only when they differ. Every class with its own members also has an
' ExtensionData slot, so DataContractSerializer can keep unrecognised elements across a
' read-then-write round trip. PaquetesConfiguracionTarificarExpress is a list of
' PaqueteConfiguracionTarificarExpress items, and each item in turn holds
' ListaCondicionesTarificar and ListaConfiguracionesPaquete instances. No call order is required,
' and each instance shares state only through its own fields.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    ''' <summary>
    ''' CatalogoDetallesResponseDC pairs an integer ID with a text Detalle. The explicit contract
    ''' Name and Namespace fix the XML names the serializer reads and writes, so renaming the class
    ''' leaves the wire format unchanged, while editing Name or Namespace breaks matching with the
    ''' other side. DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CatalogoDetallesResponseDC", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class CatalogoDetallesResponseDC
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of the formatter-based serialization that the
        ''' Serializable attribute enables. DataContractSerializer reaches this data through the
        ''' ExtensionData property instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter deserialization succeed when a stream lacks this field,
        ''' leaving it at 0. Because the class carries a data contract, DataContractSerializer
        ''' ignores these field attributes and works through the DataMember properties.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DetalleField As String
        
        ''' <summary>
        ''' While reading, DataContractSerializer puts elements it does not recognise into this slot
        ''' and writes them back when the same instance is serialized again. Replacing or clearing
        ''' it drops those elements. Browsable(false) hides it from property grids, and unlike the
        ''' data members its setter raises no change notification.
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
        ''' ID has no Order, so it keeps the default, which sorts before any explicit Order. It is
        ''' therefore written ahead of Detalle (Order 1). Members sharing an Order are written
        ''' alphabetically.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID() As Integer
            Get
                Return Me.IDField
            End Get
            Set
                ' Integer.Equals compares values, so assigning the number already stored raises
                ' nothing. A new instance starts at 0, so assigning 0 first also raises no
                ' PropertyChanged.
                If (Me.IDField.Equals(value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' DataContractSerializer expects Detalle after ID. If an incoming Detalle element arrives
        ''' out of that order, it is not assigned here and ends up among the extension data instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Detalle() As String
            Get
                Return Me.DetalleField
            End Get
            Set
                ' ReferenceEquals compares string instances, not text. Assigning the instance
                ' already held is ignored, but assigning an equal string built at run time still
                ' overwrites the field and raises PropertyChanged. Assigning Nothing while the
                ' field is Nothing raises nothing.
                If (Object.ReferenceEquals(Me.DetalleField, value) <> true) Then
                    Me.DetalleField = value
                    Me.RaisePropertyChanged("Detalle")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive the instance as sender and the property name exactly as spelled in each
        ''' setter's string. Renaming a property without updating that string leaves listeners
        ''' watching the old name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties through the
        ''' same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Calls made before anyone
            ' subscribes, such as setter calls while the serializer fills a fresh instance,
            ' therefore have no effect beyond storing the value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' TipoVehiculoDC carries only a string IdVehiculo plus the extension slot. Its single member
    ''' has no Order, so it is the one element written for this contract.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TipoVehiculoDC", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class TipoVehiculoDC
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the unrecognised elements collected for this instance; like the matching field in
        ''' CatalogoDetallesResponseDC, it is left out of formatter serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdVehiculoField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Plain assignment with no comparison or notification; whatever object is passed,
                ' Nothing included, becomes the extension data written on the next serialization.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order and no other members, the element name IdVehiculo alone decides what the
        ''' serializer matches on read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdVehiculo() As String
            Get
                Return Me.IdVehiculoField
            End Get
            Set
                ' As with Detalle, the comparison is by instance. A handler can therefore get
                ' PropertyChanged for IdVehiculo even when the new text equals the old one.
                If (Object.ReferenceEquals(Me.IdVehiculoField, value) <> true) Then
                    Me.IdVehiculoField = value
                    Me.RaisePropertyChanged("IdVehiculo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' DatosTipoVehiculo is a flat record of integer codes, text fields, Boolean flags, two Date
    ''' values and a user string. CamCodigoId has no Order and is written first, and the remaining
    ''' members follow by Order 1 to 30, so the wire sequence matches the declaration sequence here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosTipoVehiculo", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class DatosTipoVehiculo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Every field keeps its language default until set: 0 for Integer, False for Boolean,
        ''' Nothing for String and the Date type's default for the two Date fields. A record
        ''' deserialized without some element keeps that default, which looks the same as an
        ''' explicit 0 or False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamCodigoIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamClaseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabFabricanteField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamSecuenciaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamCatalogoFabricanteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabMarcaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabArmadoraField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamDescripcionTipoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamVersionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabCilindrosField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabTipoInyeccionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabTipoTransmisionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabNumeroPuertasField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabTipoFrenoField As Integer
        
        ''' <summary>
        ''' The Boolean flags start as False. A payload that omits one of them reads back exactly
        ''' like one that sends False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamConAireAcondicionadoField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamConElevadoresElectricosField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabTipoVestidurasField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabTipoSonidoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamConQuemacocosField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamConBolsaAireField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamGrupoVehiculoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabTipoVehiculoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabCodigoRoboField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabGrupoNegocioField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamNumeroOcupantesField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabCodigoTonelajeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TabEstatusField As Integer
        
        ''' <summary>
        ''' CamFecAltaField and CamFecModificaField are value types, so they can never be Nothing.
        ''' An absent element leaves the Date type's default in place.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamFecAltaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamFecModificaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamCodigoCamIdNuevoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CamUsuarioField As String
        
        ''' <summary>
        ''' Receives elements this contract does not declare, including members that arrive outside
        ''' the expected Order sequence. Serializing the same instance again writes them back after
        ''' the known members.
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
        ''' CamCodigoId's default Order sorts ahead of Order 1. Any further member added without an
        ''' Order would be written alongside it, alphabetically, before CamClase.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CamCodigoId() As Integer
            Get
                Return Me.CamCodigoIdField
            End Get
            Set
                If (Me.CamCodigoIdField.Equals(value) <> true) Then
                    Me.CamCodigoIdField = value
                    Me.RaisePropertyChanged("CamCodigoId")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order values fix the element sequence DataContractSerializer expects on read. A sender
        ''' that puts CamClase after TabFabricante would not fill this property; the element would
        ''' go to ExtensionData instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property CamClase() As String
            Get
                Return Me.CamClaseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CamClaseField, value) <> true) Then
                    Me.CamClaseField = value
                    Me.RaisePropertyChanged("CamClase")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property TabFabricante() As Integer
            Get
                Return Me.TabFabricanteField
            End Get
            Set
                If (Me.TabFabricanteField.Equals(value) <> true) Then
                    Me.TabFabricanteField = value
                    Me.RaisePropertyChanged("TabFabricante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property CamSecuencia() As Integer
            Get
                Return Me.CamSecuenciaField
            End Get
            Set
                If (Me.CamSecuenciaField.Equals(value) <> true) Then
                    Me.CamSecuenciaField = value
                    Me.RaisePropertyChanged("CamSecuencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property CamCatalogoFabricante() As String
            Get
                Return Me.CamCatalogoFabricanteField
            End Get
            Set
                ' Reference comparison treats two Nothing values as the same, so clearing an
                ' already empty CamCatalogoFabricante raises nothing. Assigning Nothing over a
                ' stored string does raise PropertyChanged.
                If (Object.ReferenceEquals(Me.CamCatalogoFabricanteField, value) <> true) Then
                    Me.CamCatalogoFabricanteField = value
                    Me.RaisePropertyChanged("CamCatalogoFabricante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property TabMarca() As Integer
            Get
                Return Me.TabMarcaField
            End Get
            Set
                If (Me.TabMarcaField.Equals(value) <> true) Then
                    Me.TabMarcaField = value
                    Me.RaisePropertyChanged("TabMarca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property TabArmadora() As Integer
            Get
                Return Me.TabArmadoraField
            End Get
            Set
                If (Me.TabArmadoraField.Equals(value) <> true) Then
                    Me.TabArmadoraField = value
                    Me.RaisePropertyChanged("TabArmadora")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property CamDescripcionTipo() As String
            Get
                Return Me.CamDescripcionTipoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CamDescripcionTipoField, value) <> true) Then
                    Me.CamDescripcionTipoField = value
                    Me.RaisePropertyChanged("CamDescripcionTipo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property CamVersion() As String
            Get
                Return Me.CamVersionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CamVersionField, value) <> true) Then
                    Me.CamVersionField = value
                    Me.RaisePropertyChanged("CamVersion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No range check is applied to the integer codes. Any Integer, including a negative one,
        ''' is stored, and PropertyChanged is raised whenever the value actually differs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public Property TabCilindros() As Integer
            Get
                Return Me.TabCilindrosField
            End Get
            Set
                If (Me.TabCilindrosField.Equals(value) <> true) Then
                    Me.TabCilindrosField = value
                    Me.RaisePropertyChanged("TabCilindros")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public Property TabTipoInyeccion() As Integer
            Get
                Return Me.TabTipoInyeccionField
            End Get
            Set
                If (Me.TabTipoInyeccionField.Equals(value) <> true) Then
                    Me.TabTipoInyeccionField = value
                    Me.RaisePropertyChanged("TabTipoInyeccion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public Property TabTipoTransmision() As Integer
            Get
                Return Me.TabTipoTransmisionField
            End Get
            Set
                If (Me.TabTipoTransmisionField.Equals(value) <> true) Then
                    Me.TabTipoTransmisionField = value
                    Me.RaisePropertyChanged("TabTipoTransmision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
        Public Property TabNumeroPuertas() As Integer
            Get
                Return Me.TabNumeroPuertasField
            End Get
            Set
                If (Me.TabNumeroPuertasField.Equals(value) <> true) Then
                    Me.TabNumeroPuertasField = value
                    Me.RaisePropertyChanged("TabNumeroPuertas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public Property TabTipoFreno() As Integer
            Get
                Return Me.TabTipoFrenoField
            End Get
            Set
                If (Me.TabTipoFrenoField.Equals(value) <> true) Then
                    Me.TabTipoFrenoField = value
                    Me.RaisePropertyChanged("TabTipoFreno")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean.Equals means only a real flip between True and False raises. On a new instance,
        ''' which holds False, assigning False first raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public Property CamConAireAcondicionado() As Boolean
            Get
                Return Me.CamConAireAcondicionadoField
            End Get
            Set
                If (Me.CamConAireAcondicionadoField.Equals(value) <> true) Then
                    Me.CamConAireAcondicionadoField = value
                    Me.RaisePropertyChanged("CamConAireAcondicionado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public Property CamConElevadoresElectricos() As Boolean
            Get
                Return Me.CamConElevadoresElectricosField
            End Get
            Set
                If (Me.CamConElevadoresElectricosField.Equals(value) <> true) Then
                    Me.CamConElevadoresElectricosField = value
                    Me.RaisePropertyChanged("CamConElevadoresElectricos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public Property TabTipoVestiduras() As Integer
            Get
                Return Me.TabTipoVestidurasField
            End Get
            Set
                If (Me.TabTipoVestidurasField.Equals(value) <> true) Then
                    Me.TabTipoVestidurasField = value
                    Me.RaisePropertyChanged("TabTipoVestiduras")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
        Public Property TabTipoSonido() As Integer
            Get
                Return Me.TabTipoSonidoField
            End Get
            Set
                If (Me.TabTipoSonidoField.Equals(value) <> true) Then
                    Me.TabTipoSonidoField = value
                    Me.RaisePropertyChanged("TabTipoSonido")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
        Public Property CamConQuemacocos() As Boolean
            Get
                Return Me.CamConQuemacocosField
            End Get
            Set
                If (Me.CamConQuemacocosField.Equals(value) <> true) Then
                    Me.CamConQuemacocosField = value
                    Me.RaisePropertyChanged("CamConQuemacocos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
        Public Property CamConBolsaAire() As Boolean
            Get
                Return Me.CamConBolsaAireField
            End Get
            Set
                If (Me.CamConBolsaAireField.Equals(value) <> true) Then
                    Me.CamConBolsaAireField = value
                    Me.RaisePropertyChanged("CamConBolsaAire")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
        Public Property CamGrupoVehiculo() As Integer
            Get
                Return Me.CamGrupoVehiculoField
            End Get
            Set
                If (Me.CamGrupoVehiculoField.Equals(value) <> true) Then
                    Me.CamGrupoVehiculoField = value
                    Me.RaisePropertyChanged("CamGrupoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
        Public Property TabTipoVehiculo() As Integer
            Get
                Return Me.TabTipoVehiculoField
            End Get
            Set
                If (Me.TabTipoVehiculoField.Equals(value) <> true) Then
                    Me.TabTipoVehiculoField = value
                    Me.RaisePropertyChanged("TabTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>  _
        Public Property TabCodigoRobo() As Integer
            Get
                Return Me.TabCodigoRoboField
            End Get
            Set
                If (Me.TabCodigoRoboField.Equals(value) <> true) Then
                    Me.TabCodigoRoboField = value
                    Me.RaisePropertyChanged("TabCodigoRobo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>  _
        Public Property TabGrupoNegocio() As Integer
            Get
                Return Me.TabGrupoNegocioField
            End Get
            Set
                If (Me.TabGrupoNegocioField.Equals(value) <> true) Then
                    Me.TabGrupoNegocioField = value
                    Me.RaisePropertyChanged("TabGrupoNegocio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>  _
        Public Property CamNumeroOcupantes() As Integer
            Get
                Return Me.CamNumeroOcupantesField
            End Get
            Set
                If (Me.CamNumeroOcupantesField.Equals(value) <> true) Then
                    Me.CamNumeroOcupantesField = value
                    Me.RaisePropertyChanged("CamNumeroOcupantes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=25)>  _
        Public Property TabCodigoTonelaje() As Integer
            Get
                Return Me.TabCodigoTonelajeField
            End Get
            Set
                If (Me.TabCodigoTonelajeField.Equals(value) <> true) Then
                    Me.TabCodigoTonelajeField = value
                    Me.RaisePropertyChanged("TabCodigoTonelaje")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=26)>  _
        Public Property TabEstatus() As Integer
            Get
                Return Me.TabEstatusField
            End Get
            Set
                If (Me.TabEstatusField.Equals(value) <> true) Then
                    Me.TabEstatusField = value
                    Me.RaisePropertyChanged("TabEstatus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Date.Equals compares only ticks, ignoring Kind. Assigning the same moment marked Utc
        ''' over a value marked Local counts as equal, so the field keeps the old value with its old
        ''' Kind and no event is raised.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=27)>  _
        Public Property CamFecAlta() As Date
            Get
                Return Me.CamFecAltaField
            End Get
            Set
                If (Me.CamFecAltaField.Equals(value) <> true) Then
                    Me.CamFecAltaField = value
                    Me.RaisePropertyChanged("CamFecAlta")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The same tick-only comparison applies here. Code that needs the Kind updated must assign
        ''' a value whose ticks actually differ.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=28)>  _
        Public Property CamFecModifica() As Date
            Get
                Return Me.CamFecModificaField
            End Get
            Set
                If (Me.CamFecModificaField.Equals(value) <> true) Then
                    Me.CamFecModificaField = value
                    Me.RaisePropertyChanged("CamFecModifica")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=29)>  _
        Public Property CamCodigoCamIdNuevo() As Integer
            Get
                Return Me.CamCodigoCamIdNuevoField
            End Get
            Set
                If (Me.CamCodigoCamIdNuevoField.Equals(value) <> true) Then
                    Me.CamCodigoCamIdNuevoField = value
                    Me.RaisePropertyChanged("CamCodigoCamIdNuevo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' CamUsuario carries the highest Order (30). A new member given a higher Order is appended
        ''' after it without moving any existing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=30)>  _
        Public Property CamUsuario() As String
            Get
                Return Me.CamUsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CamUsuarioField, value) <> true) Then
                    Me.CamUsuarioField = value
                    Me.RaisePropertyChanged("CamUsuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' All properties share this one event. A handler that filters by name must match the exact
        ''' strings passed by the setters, such as "CamFecAlta" or "TabEstatus".
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' PaquetesConfiguracionTarificarExpress is a List(Of PaqueteConfiguracionTarificarExpress)
    ''' serialized as a collection contract. Because ItemName equals the collection Name, each item
    ''' element is named PaquetesConfiguracionTarificarExpress rather than with the item's own
    ''' contract name, and the other side must use that same item name. Adding or removing items
    ''' raises no notification, since List offers none.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="PaquetesConfiguracionTarificarExpress", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PaquetesConfiguracionTarificarExpress"),  _
     System.SerializableAttribute()>  _
    Public Class PaquetesConfiguracionTarificarExpress
        Inherits System.Collections.Generic.List(Of PaqueteConfiguracionTarificarExpress)
        
    End Class
    
    ''' <summary>
    ''' PaqueteConfiguracionTarificarExpress combines IdPaquete, two nested lists, three integer ids
    ''' and a Decimal SumaAsegurada. The three members without Order are written first,
    ''' alphabetically by ordinal comparison: IdPaquete, ListaCondiciones, ListaConfiguraciones ('d'
    ''' sorts before 'f'). Then come IdPromocion (3), idFormaPago (4), IDTipoSumaAsegurada (5) and
    ''' SumaAsegurada (6).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaqueteConfiguracionTarificarExpress", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class PaqueteConfiguracionTarificarExpress
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdPaqueteField As Integer
        
        ''' <summary>
        ''' The nested list is held by reference and starts as Nothing. Items added to or removed
        ''' from the stored list never pass through the property setter, so only assigning a
        ''' different list object raises PropertyChanged for ListaCondiciones.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListaCondicionesField As ListaCondicionesTarificar
        
        ''' <summary>
        ''' Stays Nothing when the incoming payload has no ListaConfiguraciones element, so code
        ''' reading ListaConfiguraciones must handle Nothing before iterating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListaConfiguracionesField As ListaConfiguracionesPaquete
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdPromocionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idFormaPagoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDTipoSumaAseguradaField As Integer
        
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
        ''' Without an Order, IdPaquete shares the default group with the two lists. Alphabetical
        ''' ordering alone puts it first in the serialized output.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdPaquete() As Integer
            Get
                Return Me.IdPaqueteField
            End Get
            Set
                If (Me.IdPaqueteField.Equals(value) <> true) Then
                    Me.IdPaqueteField = value
                    Me.RaisePropertyChanged("IdPaquete")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter compares by reference, so assigning the list instance already stored, even
        ''' after changing its contents, raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListaCondiciones() As ListaCondicionesTarificar
            Get
                Return Me.ListaCondicionesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ListaCondicionesField, value) <> true) Then
                    Me.ListaCondicionesField = value
                    Me.RaisePropertyChanged("ListaCondiciones")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListaConfiguraciones() As ListaConfiguracionesPaquete
            Get
                Return Me.ListaConfiguracionesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ListaConfiguracionesField, value) <> true) Then
                    Me.ListaConfiguracionesField = value
                    Me.RaisePropertyChanged("ListaConfiguraciones")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order values need not be consecutive from 0. IdPromocion at 3 simply follows the
        ''' unordered group and precedes idFormaPago at 4.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property IdPromocion() As Integer
            Get
                Return Me.IdPromocionField
            End Get
            Set
                If (Me.IdPromocionField.Equals(value) <> true) Then
                    Me.IdPromocionField = value
                    Me.RaisePropertyChanged("IdPromocion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is taken from the property name, so the wire element is idFormaPago
        ''' with a lowercase i. Renaming the property to match the other Id members changes which
        ''' element the serializer reads and writes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property idFormaPago() As Integer
            Get
                Return Me.idFormaPagoField
            End Get
            Set
                If (Me.idFormaPagoField.Equals(value) <> true) Then
                    Me.idFormaPagoField = value
                    Me.RaisePropertyChanged("idFormaPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property IDTipoSumaAsegurada() As Integer
            Get
                Return Me.IDTipoSumaAseguradaField
            End Get
            Set
                If (Me.IDTipoSumaAseguradaField.Equals(value) <> true) Then
                    Me.IDTipoSumaAseguradaField = value
                    Me.RaisePropertyChanged("IDTipoSumaAsegurada")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property SumaAsegurada() As Decimal
            Get
                Return Me.SumaAseguradaField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. With 1500.0 stored, assigning
                ' 1500.00 counts as equal, so the field keeps 1500.0 with its original scale and
                ' no PropertyChanged is raised.
                If (Me.SumaAseguradaField.Equals(value) <> true) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' One event covers all seven data members. The sender is always the package instance
        ''' itself, never one of its nested lists.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is created on every raise, including when no handler
            ' is attached, since the arguments are built before RaiseEvent checks for subscribers.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
