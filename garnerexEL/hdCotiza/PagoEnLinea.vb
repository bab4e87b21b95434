' Defines serializable message types for a web service: a payment result, a set of card fields, a
' card-data result that nests one card record plus a Mensaje array, that card record, and a pair
' of quotation-load parameters. Each class keeps its values in private backing fields and exposes
' them through properties that the DataContractSerializer reads and writes by XML element name and
' order. Setters store a new value and raise PropertyChanged through a shared protected helper, so
' bound UI or listeners see each change. ExtensionData in every class holds XML elements the
' contract does not know, so they are written back out unchanged.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' The Name and Namespace given here set the XML element name and namespace on the wire, so
    ''' renaming the class leaves the message format alone, while editing either string breaks
    ''' matching with the service. Serializable also lets formatter-based serializers handle
    ''' instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RespuestaBancoPagoEnLinea", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class RespuestaBancoPagoEnLinea
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from formatter-based serialization because ExtensionDataObject only has meaning
        ''' to the DataContractSerializer, which fills it with elements it could not map to any
        ''' member.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter read an older stream that lacks this field without
        ''' throwing; the field then stays Nothing. Every backing field in this class carries the
        ''' same marker.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaDePagoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HoraDePagoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MonedaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultadoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreClienteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FolioTransaccionField As String
        
        ''' <summary>
        ''' Kept as text, so no numeric parsing or rounding happens here and the amount passes
        ''' through exactly as received.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ImporteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TransaccionBancariaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AfiliacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoTarjetaField As String
        
        ''' <summary>
        ''' Stored as plain text with no masking or formatting applied by this class; whatever the
        ''' service sends is what callers read.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroTarjetaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExpiracionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TitularPolizaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NoReciboField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReferenciaReciboField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NoPolizaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NoCotizacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AgenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NipAgenteField As String
        
        ''' <summary>
        ''' The only non-string member. When it is absent from the input it stays at the Integer
        ''' default of 0, so a real 0 cannot be told apart from a missing value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CertificadoField As Integer
        
        '''<summary>
        '''Devuelve o establece los datos de extensión adicionales.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Neither accessor raises PropertyChanged; the serializer sets this during reads
                ' and reads it during writes, and listeners are not notified of it.
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Members without an Order come first, sorted alphabetically, so the wire order starts
        ''' FechaDePago, HoraDePago, Moneda, Resultado, then the members numbered 4 through 19. The
        ''' reader expects elements in that sequence; an element that arrives out of place is not
        ''' mapped to its property and ends up in ExtensionData instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FechaDePago() As String
            Get
                Return Me.FechaDePagoField
            End Get
            Set
                ' ReferenceEquals compares object identity, not text. Assigning Nothing when the
                ' field is already Nothing raises no event, but assigning "01/02" built at run
                ' time twice creates two different string instances, so each assignment raises
                ' PropertyChanged even though the text is the same.
                If (Object.ReferenceEquals(Me.FechaDePagoField, value) <> true) Then
                    Me.FechaDePagoField = value
                    Me.RaisePropertyChanged("FechaDePago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HoraDePago() As String
            Get
                Return Me.HoraDePagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HoraDePagoField, value) <> true) Then
                    Me.HoraDePagoField = value
                    Me.RaisePropertyChanged("HoraDePago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Moneda() As String
            Get
                Return Me.MonedaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MonedaField, value) <> true) Then
                    Me.MonedaField = value
                    Me.RaisePropertyChanged("Moneda")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Resultado() As String
            Get
                Return Me.ResultadoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResultadoField, value) <> true) Then
                    Me.ResultadoField = value
                    Me.RaisePropertyChanged("Resultado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order values only matter relative to each other; 0 to 3 are unused here, and the four
        ''' unordered members take the front of the sequence ahead of this one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property NombreCliente() As String
            Get
                Return Me.NombreClienteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreClienteField, value) <> true) Then
                    Me.NombreClienteField = value
                    Me.RaisePropertyChanged("NombreCliente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same reference-based change check as the members above; the numbered Order from here on
        ''' fixes each element's position, so inserting a new member needs an Order that keeps the
        ''' remaining sequence intact.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property FolioTransaccion() As String
            Get
                Return Me.FolioTransaccionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FolioTransaccionField, value) <> true) Then
                    Me.FolioTransaccionField = value
                    Me.RaisePropertyChanged("FolioTransaccion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property Importe() As String
            Get
                Return Me.ImporteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ImporteField, value) <> true) Then
                    Me.ImporteField = value
                    Me.RaisePropertyChanged("Importe")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property TransaccionBancaria() As String
            Get
                Return Me.TransaccionBancariaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TransaccionBancariaField, value) <> true) Then
                    Me.TransaccionBancariaField = value
                    Me.RaisePropertyChanged("TransaccionBancaria")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property Afiliacion() As String
            Get
                Return Me.AfiliacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AfiliacionField, value) <> true) Then
                    Me.AfiliacionField = value
                    Me.RaisePropertyChanged("Afiliacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public Property TipoTarjeta() As String
            Get
                Return Me.TipoTarjetaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoTarjetaField, value) <> true) Then
                    Me.TipoTarjetaField = value
                    Me.RaisePropertyChanged("TipoTarjeta")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 10 places this element between TipoTarjeta (9) and Expiracion (11); changing it
        ''' reorders the XML and can leave the service and this class disagreeing on the sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public Property NumeroTarjeta() As String
            Get
                Return Me.NumeroTarjetaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumeroTarjetaField, value) <> true) Then
                    Me.NumeroTarjetaField = value
                    Me.RaisePropertyChanged("NumeroTarjeta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public Property Expiracion() As String
            Get
                Return Me.ExpiracionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ExpiracionField, value) <> true) Then
                    Me.ExpiracionField = value
                    Me.RaisePropertyChanged("Expiracion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
        Public Property TitularPoliza() As String
            Get
                Return Me.TitularPolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TitularPolizaField, value) <> true) Then
                    Me.TitularPolizaField = value
                    Me.RaisePropertyChanged("TitularPoliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public Property NoRecibo() As String
            Get
                Return Me.NoReciboField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NoReciboField, value) <> true) Then
                    Me.NoReciboField = value
                    Me.RaisePropertyChanged("NoRecibo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public Property ReferenciaRecibo() As String
            Get
                Return Me.ReferenciaReciboField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReferenciaReciboField, value) <> true) Then
                    Me.ReferenciaReciboField = value
                    Me.RaisePropertyChanged("ReferenciaRecibo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public Property NoPoliza() As String
            Get
                Return Me.NoPolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NoPolizaField, value) <> true) Then
                    Me.NoPolizaField = value
                    Me.RaisePropertyChanged("NoPoliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public Property NoCotizacion() As String
            Get
                Return Me.NoCotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NoCotizacionField, value) <> true) Then
                    Me.NoCotizacionField = value
                    Me.RaisePropertyChanged("NoCotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
        Public Property NipAgente() As String
            Get
                Return Me.NipAgenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NipAgenteField, value) <> true) Then
                    Me.NipAgenteField = value
                    Me.RaisePropertyChanged("NipAgente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 19 makes this the last element written and the last one expected on read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
        Public Property Certificado() As Integer
            Get
                Return Me.CertificadoField
            End Get
            Set
                ' Integer.Equals compares by value, unlike the string setters: setting 7 when the
                ' field already holds 7 raises nothing, and setting 0 on a fresh instance raises
                ' nothing because 0 is already the default.
                If (Me.CertificadoField.Equals(value) <> true) Then
                    Me.CertificadoField = value
                    Me.RaisePropertyChanged("Certificado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners subscribe here; data binding relies on the name passed with each notification
        ''' matching a public property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can raise notifications for their own members. The string
        ''' argument is a literal in each setter, so renaming a property without updating its
        ''' literal sends the old name and listeners keyed on the new name miss the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when there are no subscribers, so no null check is needed; a
            ' fresh event-args object is created for each call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Six string members whose lowercase names are also the XML element names; XML names are
    ''' case-sensitive, so recasing a property here changes which elements it binds to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ValidarTarjeta", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ValidarTarjeta
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same extension-data pattern as the payment result: kept out of formatter streams and
        ''' filled only by the DataContractSerializer with unrecognized elements.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Every field here is OptionalField, so a formatter stream missing any of them still
        ''' deserializes and leaves that field as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numTarjetaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idBancoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idEmisorField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tipoTarjetaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private fechaVigenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numCodigoSeguridadField As String
        
        '''<summary>
        '''Devuelve o establece los datos de extensión adicionales.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only unordered member, so it is written first, followed by idBanco through
        ''' numCodigoSeguridad in Order 1 to 5.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numTarjeta() As String
            Get
                Return Me.numTarjetaField
            End Get
            Set
                ' Identity comparison as elsewhere: assigning a different string instance with the
                ' same digits still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.numTarjetaField, value) <> true) Then
                    Me.numTarjetaField = value
                    Me.RaisePropertyChanged("numTarjeta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property idBanco() As String
            Get
                Return Me.idBancoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idBancoField, value) <> true) Then
                    Me.idBancoField = value
                    Me.RaisePropertyChanged("idBanco")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property idEmisor() As String
            Get
                Return Me.idEmisorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idEmisorField, value) <> true) Then
                    Me.idEmisorField = value
                    Me.RaisePropertyChanged("idEmisor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property tipoTarjeta() As String
            Get
                Return Me.tipoTarjetaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.tipoTarjetaField, value) <> true) Then
                    Me.tipoTarjetaField = value
                    Me.RaisePropertyChanged("tipoTarjeta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property fechaVigencia() As String
            Get
                Return Me.fechaVigenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.fechaVigenciaField, value) <> true) Then
                    Me.fechaVigenciaField = value
                    Me.RaisePropertyChanged("fechaVigencia")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 5 makes this the last element; an element after it that the contract does not know
        ''' goes to ExtensionData.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property numCodigoSeguridad() As String
            Get
                Return Me.numCodigoSeguridadField
            End Get
            Set
                If (Object.ReferenceEquals(Me.numCodigoSeguridadField, value) <> true) Then
                    Me.numCodigoSeguridadField = value
                    Me.RaisePropertyChanged("numCodigoSeguridad")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as the other classes, each declaring its own copy because the
        ''' classes share no base type beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Combines one card record with a required array of Mensaje entries; the card record may be
    ''' absent, while the array element must be present in every message read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosTarjetaBancaria", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class DatosTarjetaBancaria
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField applies only to this field; the error array below has no such marker, so a
        ''' formatter stream lacking it does not read cleanly.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TarjetaBancariaField As TarjetaBancaria
        
        ''' <summary>
        ''' No OptionalField here, unlike the card record, so formatter-based reads need this field
        ''' in the stream.
        ''' </summary>
        Private ErroresField() As Mensaje
        
        '''<summary>
        '''Devuelve o establece los datos de extensión adicionales.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unordered, so it is written before Errores. The nested object is serialized under its
        ''' own contract and namespace, not this class's.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TarjetaBancaria() As TarjetaBancaria
            Get
                Return Me.TarjetaBancariaField
            End Get
            Set
                ' Only replacing the object raises an event here; changing a property on the
                ' current TarjetaBancaria raises PropertyChanged on that nested object, not on
                ' this container.
                If (Object.ReferenceEquals(Me.TarjetaBancariaField, value) <> true) Then
                    Me.TarjetaBancariaField = value
                    Me.RaisePropertyChanged("TarjetaBancaria")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired means the reader throws a SerializationException when the Errores element is
        ''' missing; Order 1 places it after TarjetaBancaria.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public Property Errores() As Mensaje()
            Get
                Return Me.ErroresField
            End Get
            Set
                ' Replacing the array with a new one raises the event, but changing or filling
                ' elements of the existing array in place does not.
                If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This contract uses a different XML namespace from the other classes, so its child elements
    ''' are qualified by it even when nested inside DatosTarjetaBancaria; both sides must agree on
    ''' that namespace string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TarjetaBancaria", [Namespace]:="http://unoseguros.com/services/CotizacionAutos/2010"),  _
     System.SerializableAttribute()>  _
    Public Class TarjetaBancaria
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' None of the four backing fields is marked OptionalField, so formatter streams must
        ''' contain all of them.
        ''' </summary>
        Private IdBancoField As String
        
        Private IdTipoTarjetaField As String
        
        Private IdTipoEmisorField As String
        
        Private PreFijoTarjetaField As String
        
        '''<summary>
        '''Devuelve o establece los datos de extensión adicionales.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' All four members are IsRequired, so a message lacking any of these elements fails to
        ''' deserialize rather than leaving the property as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property IdBanco() As String
            Get
                Return Me.IdBancoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdBancoField, value) <> true) Then
                    Me.IdBancoField = value
                    Me.RaisePropertyChanged("IdBanco")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IdBanco and IdTipoTarjeta have no Order and come first in alphabetical order, then
        ''' IdTipoEmisor (2) and PreFijoTarjeta (3).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property IdTipoTarjeta() As String
            Get
                Return Me.IdTipoTarjetaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdTipoTarjetaField, value) <> true) Then
                    Me.IdTipoTarjetaField = value
                    Me.RaisePropertyChanged("IdTipoTarjeta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property IdTipoEmisor() As String
            Get
                Return Me.IdTipoEmisorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdTipoEmisorField, value) <> true) Then
                    Me.IdTipoEmisorField = value
                    Me.RaisePropertyChanged("IdTipoEmisor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property PreFijoTarjeta() As String
            Get
                Return Me.PreFijoTarjetaField
            End Get
            Set
                ' Same identity-based check: reassigning identical text from a different string
                ' instance still raises the notification.
                If (Object.ReferenceEquals(Me.PreFijoTarjetaField, value) <> true) Then
                    Me.PreFijoTarjetaField = value
                    Me.RaisePropertyChanged("PreFijoTarjeta")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Two unordered string members, serialized alphabetically as IdCotizacion then Usuario; both
    ''' are optional, so either may be absent and stays Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ParametrosCargaCotizacion", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ParametrosCargaCotizacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdCotizacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        '''<summary>
        '''Devuelve o establece los datos de extensión adicionales.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order on either member, alphabetical order decides the sequence; renaming this
        ''' property to sort after Usuario would swap the element order on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdCotizacion() As String
            Get
                Return Me.IdCotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdCotizacionField, value) <> true) Then
                    Me.IdCotizacionField = value
                    Me.RaisePropertyChanged("IdCotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                ' Notifies only when a different reference is stored; setting Nothing twice in a
                ' row raises the event just once.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged with the given name; a no-op when nobody is subscribed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
