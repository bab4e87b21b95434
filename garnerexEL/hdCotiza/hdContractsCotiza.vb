' Defines five request message contracts that DataContractSerializer reads and writes, each named
' by its DataContract Name. Every class follows one pattern: a private backing field per data
' member, a public property marked DataMember that exposes it, and a setter that calls
' RaisePropertyChanged only when the stored value changes. Each class also keeps an
' ExtensionDataObject, so XML elements it has no member for are held on read and written back on
' the next write. The classes share no state, and nested payload objects are stored by reference
' as the setter receives them.
Imports System.Web.Services
Imports System.Runtime.Serialization

Namespace hdCotiza

#Region "Obtener Usos"
    ''' <summary>
    ''' DataContract fixes the XML element name and namespace, so the class can be renamed without
    ''' changing the wire format, while changing Name or Namespace breaks callers that expect the
    ''' current values. Serializable also exposes the fields to the binary and SOAP formatters, and
    ''' DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <Global.System.Serializable(),
     Global.System.Diagnostics.DebuggerStepThrough(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     DataContract(Name:="ObtenerUsoRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class ObtenerUsoRequest
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' NonSerialized keeps the extension data out of the Serializable formatters, and
        ''' DataContractSerializer fills and reads it through ExtensionData instead.
        ''' </summary>
        <Global.System.NonSerializedAttribute()>
        Private extensionDataField As Global.System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets the Serializable formatters load a stream that lacks this field and
        ''' leaves it at 0. On the DataContract path DataMember governs instead, and a missing
        ''' element is allowed there too because IsRequired is not set.
        ''' </summary>
        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private TipoVehiculoIDField As Integer

        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private UsuarioField As String

        ''' <summary>
        ''' Handlers run synchronously on the thread that calls the setter. With no subscribers,
        ''' RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' DataContractSerializer does not call this constructor when it deserializes, so any setup
        ''' added here would be skipped for received messages.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Unlike the data members, this raises no PropertyChanged. The serializer stores here any
        ''' element it could not map, such as one the sender added that this class has no member
        ''' for, and writes it back when the object is serialized again.
        ''' </summary>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As Global.System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' No Name is given, so the property name is the XML element name and renaming
        ''' TipoVehiculoID changes the wire contract. A missing element leaves the field at 0.
        ''' </summary>
        <DataMember()>
        Public Property TipoVehiculoID As Integer
            Get
                Return Me.TipoVehiculoIDField
            End Get
            Set(value As Integer)
                ' Integer values are compared by value. Setting 5 when the field already holds 5
                ' raises nothing, and setting 6 raises one PropertyChanged for TipoVehiculoID.
                If (Me.TipoVehiculoIDField.Equals(value) <> True) Then
                    Me.TipoVehiculoIDField = value
                    Me.RaisePropertyChanged("TipoVehiculoID")
                End If
            End Set
        End Property

        <DataMember()>
        Public Property Usuario As String
            Get
                Return Me.UsuarioField
            End Get
            Set(value As String)
                ' Strings are compared by reference, not by content. Two separate String instances
                ' holding the same text count as different and raise the event, while setting
                ' Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> True) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The name passed must match the property name exactly, because listeners identify the
        ''' changed property only by this string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class
#End Region

#Region "Emitir MultiCotizacion"
    ''' <summary>
    ''' Same pattern as ObtenerUsoRequest, with four data members. With no Order set,
    ''' DataContractSerializer writes members in ordinal name order, so capitalized IdPromocion
    ''' comes before caracteristicasVehiculo, listaDatosCotizacion and usuario.
    ''' </summary>
    <Global.System.Serializable(),
     Global.System.Diagnostics.DebuggerStepThrough(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     DataContract(Name:="EmitirMultiCotizacionRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class EmitirMultiCotizacionRequest
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <Global.System.NonSerializedAttribute()>
        Private extensionDataField As Global.System.Runtime.Serialization.ExtensionDataObject

        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private IdPromocionField As Integer

        ''' <summary>
        ''' Holds the caller's object by reference. Later changes to that object's own members raise
        ''' no event on this request.
        ''' </summary>
        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private caracteristicasVehiculoField As CaracteristicasVehiculo

        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private listaDatosCotizacionField As ListaDatosCotizacion

        ''' <summary>
        ''' Lowercase usuario is a different element name from Usuario in ObtenerUsoRequest. XML
        ''' names are case-sensitive, so this member does not match between the two contracts.
        ''' </summary>
        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private usuarioField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As Global.System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <DataMember()>
        Public Property IdPromocion As Integer
            Get
                Return Me.IdPromocionField
            End Get
            Set(value As Integer)
                ' 0 is both the default and a possible value. Assigning 0 to a new instance raises
                ' no event, because the field already equals 0.
                If (Me.IdPromocionField.Equals(value) <> True) Then
                    Me.IdPromocionField = value
                    Me.RaisePropertyChanged("IdPromocion")
                End If
            End Set
        End Property

        <DataMember()>
        Public Property caracteristicasVehiculo As CaracteristicasVehiculo
            Get
                Return Me.caracteristicasVehiculoField
            End Get
            Set(value As CaracteristicasVehiculo)
                ' Assigning the same object again raises nothing, even if its contents changed.
                ' Only a different instance signals a change.
                If (Object.ReferenceEquals(Me.caracteristicasVehiculoField, value) <> True) Then
                    Me.caracteristicasVehiculoField = value
                    Me.RaisePropertyChanged("caracteristicasVehiculo")
                End If
            End Set
        End Property

        <DataMember()>
        Public Property listaDatosCotizacion As ListaDatosCotizacion
            Get
                Return Me.listaDatosCotizacionField
            End Get
            Set(value As ListaDatosCotizacion)
                If (Object.ReferenceEquals(Me.listaDatosCotizacionField, value) <> True) Then
                    Me.listaDatosCotizacionField = value
                    Me.RaisePropertyChanged("listaDatosCotizacion")
                End If
            End Set
        End Property

        <DataMember()>
        Public Property usuario As String
            Get
                Return Me.usuarioField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.usuarioField, value) <> True) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
#End Region

#Region "Emitir Remanente"
    ''' <summary>
    ''' A single-member wrapper, so the whole operation payload travels under the
    ''' DatosEmitirRemanente element.
    ''' </summary>
    <Global.System.Serializable(),
     Global.System.Diagnostics.DebuggerStepThrough(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     DataContract(Name:="EmitirRemanenteRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class EmitirRemanenteRequest
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <Global.System.NonSerializedAttribute()>
        Private extensionDataField As Global.System.Runtime.Serialization.ExtensionDataObject

        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private DatosEmitirRemanenteField As EmitirRemanente

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ExtensionData As Global.System.Runtime.Serialization.ExtensionDataObject Implements Global.System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As Global.System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' A missing element on read leaves this property Nothing, so consumers must check it
        ''' before dereferencing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property DatosEmitirRemanente As EmitirRemanente
            Get
                Return Me.DatosEmitirRemanenteField
            End Get
            Set(value As EmitirRemanente)
                If (Object.ReferenceEquals(Me.DatosEmitirRemanenteField, value) <> True) Then
                    Me.DatosEmitirRemanenteField = value
                    Me.RaisePropertyChanged("DatosEmitirRemanente")
                End If
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class
#End Region

#Region "Guardar Cotización Express"
    ''' <summary>
    ''' Also a single-member wrapper, carrying only datosCotizExpaGuardar plus the extension data.
    ''' </summary>
    <Global.System.Serializable(),
     Global.System.Diagnostics.DebuggerStepThrough(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     DataContract(Name:="GuardarCotizacionExpressRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class GuardarCotizacionExpressRequest
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <Global.System.NonSerializedAttribute()>
        Private extensionDataField As Global.System.Runtime.Serialization.ExtensionDataObject

        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private datosCotizExpaGuardarField As DatosCotizExpaGuardar

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ExtensionData As Global.System.Runtime.Serialization.ExtensionDataObject Implements Global.System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As Global.System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property datosCotizExpaGuardar As DatosCotizExpaGuardar
            Get
                Return Me.datosCotizExpaGuardarField
            End Get
            Set(value As DatosCotizExpaGuardar)
                ' Setting Nothing over an existing payload raises the event once, and setting
                ' Nothing again raises nothing.
                If (Object.ReferenceEquals(Me.datosCotizExpaGuardarField, value) <> True) Then
                    Me.datosCotizExpaGuardarField = value
                    Me.RaisePropertyChanged("datosCotizExpaGuardar")
                End If
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class
#End Region

#Region "Emitir Multicotización Configuración"
    ''' <summary>
    ''' Shares caracteristicasVehiculo and usuario, with the same element names, with
    ''' EmitirMultiCotizacionRequest. It has no IdPromocion and carries
    ''' ListaDatosCotizacionConfiguracion in place of ListaDatosCotizacion.
    ''' </summary>
    <Global.System.Serializable(),
     Global.System.Diagnostics.DebuggerStepThrough(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     DataContract(Name:="EmitirMultiCotizacionConfiguracionRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class EmitirMultiCotizacionConfiguracionRequest
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <Global.System.NonSerializedAttribute()>
        Private extensionDataField As Global.System.Runtime.Serialization.ExtensionDataObject

        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private caracteristicasVehiculoField As CaracteristicasVehiculo

        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private listaDatosCotizacionConfiguracionField As ListaDatosCotizacionConfiguracion

        <Global.System.Runtime.Serialization.OptionalFieldAttribute()>
        Private usuarioField As String

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ExtensionData As Global.System.Runtime.Serialization.ExtensionDataObject Implements Global.System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As Global.System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property caracteristicasVehiculo As CaracteristicasVehiculo
            Get
                Return Me.caracteristicasVehiculoField
            End Get
            Set(ByVal value As CaracteristicasVehiculo)
                If (Object.ReferenceEquals(Me.caracteristicasVehiculoField, value) <> True) Then
                    Me.caracteristicasVehiculoField = value
                    Me.RaisePropertyChanged("caracteristicasVehiculo")
                End If
            End Set
        End Property

        ''' <summary>
        ''' In ordinal name order this member is written between caracteristicasVehiculo and
        ''' usuario.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property listaDatosCotizacionConfiguracion As ListaDatosCotizacionConfiguracion
            Get
                Return Me.listaDatosCotizacionConfiguracionField
            End Get
            Set(ByVal value As ListaDatosCotizacionConfiguracion)
                If (Object.ReferenceEquals(Me.listaDatosCotizacionConfiguracionField, value) <> True) Then
                    Me.listaDatosCotizacionConfiguracionField = value
                    Me.RaisePropertyChanged("listaDatosCotizacionConfiguracion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property usuario As String
            Get
                Return Me.usuarioField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.usuarioField, value) <> True) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property

        ''' <summary>
        ''' None of these classes declares Inherits, so each has its own copy of this helper and its
        ''' own PropertyChanged event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class
#End Region

End Namespace
