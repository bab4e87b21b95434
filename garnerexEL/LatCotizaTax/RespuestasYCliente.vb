' Declares the data contracts exchanged with a quoting service. RespuestaCotizar carries a quote
' result: an ID string, premium amounts as Doubles, an array of CoberturaAmparada and message
' strings. DatosGuardar and DatosCliente are request shapes that pair a Credenciales object with
' either quote-and-insured details or a Cliente record. Respuesta is a reply holding identifiers,
' a Caratula string and messages. IDCotizacionWCF appears with the same name and type in three of
' these contracts. Every class keeps private backing fields behind DataMember properties whose
' setters store the value and raise PropertyChanged only on a detected change, and an
' ExtensionData slot that keeps XML the serializer could not map so it can be written back out.
Namespace LatCotizaTax
    
    ''' <summary>
    ''' Quote result contract. DataContractSerializer writes members without Order first,
    ''' alphabetically, and then the rest by ascending Order, so the wire sequence is
    ''' IDCotizacionWCF, PrimaNeta, RecargoPagoFraccionado, GastosExpedicion, SubTotal, Iva,
    ''' PrimaTotal, Coberturas, Mensajes. The class only carries the amounts. It computes none of
    ''' them and checks no relation between them, such as SubTotal plus Iva equalling PrimaTotal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RespuestaCotizar", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Cotizador"),  _
     System.SerializableAttribute()>  _
    Public Class RespuestaCotizar
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements that were read but matched no member, so a deserialize-then-serialize
        ''' round trip does not drop them. NonSerialized keeps the field out of [Serializable]-style
        ''' formatting, so that path does lose them.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets [Serializable]-style deserialization accept a stream that lacks this
        ''' field, leaving it Nothing. The same attribute on each field below gives each of them
        ''' that tolerance.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDCotizacionWCFField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaNetaField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RecargoPagoFraccionadoField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GastosExpedicionField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SubTotalField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IvaField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaTotalField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoberturasField() As CoberturaAmparada
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajesField() As String
        
        ''' <summary>
        ''' Browsable(False) hides this member from designers and property grids. It is a plain
        ''' pass-through for the serializer and, unlike the data members, raises no PropertyChanged.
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
        ''' DataMember has no Name, so the XML element name is the property name. Renaming the
        ''' property changes what goes over the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDCotizacionWCF() As String
            Get
                Return Me.IDCotizacionWCFField
            End Get
            Set
                ' Strings are compared by reference, not content. Assigning a different String
                ' instance with the same text still raises PropertyChanged, while assigning
                ' Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.IDCotizacionWCFField, value) <> true) Then
                    Me.IDCotizacionWCFField = value
                    Me.RaisePropertyChanged("IDCotizacionWCF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrimaNeta() As Double
            Get
                Return Me.PrimaNetaField
            End Get
            Set
                ' Double.Equals decides whether the value changed. On a fresh object, setting 0.0
                ' raises nothing, setting 150.75 raises one "PrimaNeta" event, and setting 150.75
                ' again raises none. Setting -0.0 over 0.0, or NaN over NaN, also counts as equal
                ' and raises no event.
                If (Me.PrimaNetaField.Equals(value) <> true) Then
                    Me.PrimaNetaField = value
                    ' The event fires after the field is assigned, so a handler reading PrimaNeta
                    ' sees the new value. The literal must match the property name exactly, or
                    ' bound listeners will ignore the notification.
                    Me.RaisePropertyChanged("PrimaNeta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RecargoPagoFraccionado() As Double
            Get
                Return Me.RecargoPagoFraccionadoField
            End Get
            Set
                ' Uses the same Double.Equals test as PrimaNeta, so only a changed amount notifies
                ' listeners.
                If (Me.RecargoPagoFraccionadoField.Equals(value) <> true) Then
                    Me.RecargoPagoFraccionadoField = value
                    Me.RaisePropertyChanged("RecargoPagoFraccionado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=3 places this member after the three unordered ones. Only the relative order of
        ''' the numbers matters, not that they start at 3. An incoming element outside this sequence
        ''' is not bound to its property.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property GastosExpedicion() As Double
            Get
                Return Me.GastosExpedicionField
            End Get
            Set
                If (Me.GastosExpedicionField.Equals(value) <> true) Then
                    Me.GastosExpedicionField = value
                    Me.RaisePropertyChanged("GastosExpedicion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=4 puts SubTotal right after GastosExpedicion. Its value is stored as received,
        ''' with no arithmetic on the other amounts.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property SubTotal() As Double
            Get
                Return Me.SubTotalField
            End Get
            Set
                If (Me.SubTotalField.Equals(value) <> true) Then
                    Me.SubTotalField = value
                    Me.RaisePropertyChanged("SubTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=5 puts Iva after SubTotal. Like the other amounts, it reads as 0 when the element
        ''' is absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property Iva() As Double
            Get
                Return Me.IvaField
            End Get
            Set
                If (Me.IvaField.Equals(value) <> true) Then
                    Me.IvaField = value
                    Me.RaisePropertyChanged("Iva")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=6 puts PrimaTotal after Iva. Nothing here checks that it agrees with the other
        ''' amounts.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property PrimaTotal() As Double
            Get
                Return Me.PrimaTotalField
            End Get
            Set
                If (Me.PrimaTotalField.Equals(value) <> true) Then
                    Me.PrimaTotalField = value
                    Me.RaisePropertyChanged("PrimaTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing the array raises the event. Changing elements inside the array already held
        ''' does not, because only the reference is compared.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property Coberturas() As CoberturaAmparada()
            Get
                Return Me.CoberturasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CoberturasField, value) <> true) Then
                    Me.CoberturasField = value
                    Me.RaisePropertyChanged("Coberturas")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A message element that is present but empty yields a zero-length array, while an absent
        ''' element leaves Nothing. Callers should check for both before iterating.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' RaiseEvent in Visual Basic does nothing when no handler is attached, so every setter
        ''' works whether or not anyone subscribes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every data member setter funnels through here. It builds a new PropertyChangedEventArgs
        ''' per call and runs handlers synchronously on the setting thread. DataContractSerializer
        ''' fills these properties through their setters, so the event also fires while an instance
        ''' is being deserialized.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for saving. None of its members has an Order, so all of them serialize
    ''' alphabetically: Credencial, IDCotizacionWCF, NombreAsegurado, VigenciaFinal,
    ''' VigenciaInicial. This puts VigenciaFinal before VigenciaInicial on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosGuardar", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Cotizador"),  _
     System.SerializableAttribute()>  _
    Public Class DatosGuardar
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredencialField As Credenciales
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDCotizacionWCFField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreAseguradoField As String
        
        ''' <summary>
        ''' The validity bounds are plain strings. Nothing here parses them or checks that the start
        ''' precedes the end, so their format is whatever the caller supplies.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VigenciaFinalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VigenciaInicialField As String
        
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
        ''' Setting the same Credenciales instance again raises nothing. Changes made inside that
        ''' object are not reported by this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Credencial() As Credenciales
            Get
                Return Me.CredencialField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CredencialField, value) <> true) Then
                    Me.CredencialField = value
                    Me.RaisePropertyChanged("Credencial")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDCotizacionWCF() As String
            Get
                Return Me.IDCotizacionWCFField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDCotizacionWCFField, value) <> true) Then
                    Me.IDCotizacionWCFField = value
                    Me.RaisePropertyChanged("IDCotizacionWCF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NombreAsegurado() As String
            Get
                Return Me.NombreAseguradoField
            End Get
            Set
                ' Like every String member, the name is compared by reference, and no trimming or
                ' validation happens here.
                If (Object.ReferenceEquals(Me.NombreAseguradoField, value) <> true) Then
                    Me.NombreAseguradoField = value
                    Me.RaisePropertyChanged("NombreAsegurado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VigenciaFinal() As String
            Get
                Return Me.VigenciaFinalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VigenciaFinalField, value) <> true) Then
                    Me.VigenciaFinalField = value
                    Me.RaisePropertyChanged("VigenciaFinal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VigenciaInicial() As String
            Get
                Return Me.VigenciaInicialField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VigenciaInicialField, value) <> true) Then
                    Me.VigenciaInicialField = value
                    Me.RaisePropertyChanged("VigenciaInicial")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is the same synchronous notification helper as in RespuestaCotizar. Each class
        ''' keeps its own copy and its own event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract. The wire order is IDCotizacionWCF, NumeroCotizacion and NumeroPoliza
    ''' alphabetically, then Caratula (Order 3) and Mensajes (Order 4). Every member is a String or
    ''' an array, so every setter detects change by reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Respuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Cotizador"),  _
     System.SerializableAttribute()>  _
    Public Class Respuesta
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDCotizacionWCFField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroCotizacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroPolizaField As String
        
        ''' <summary>
        ''' Caratula is held as a single opaque String. Nothing here decodes it or limits its
        ''' length.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CaratulaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajesField() As String
        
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
        Public Property IDCotizacionWCF() As String
            Get
                Return Me.IDCotizacionWCFField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDCotizacionWCFField, value) <> true) Then
                    Me.IDCotizacionWCFField = value
                    Me.RaisePropertyChanged("IDCotizacionWCF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroCotizacion() As String
            Get
                Return Me.NumeroCotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumeroCotizacionField, value) <> true) Then
                    Me.NumeroCotizacionField = value
                    Me.RaisePropertyChanged("NumeroCotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroPoliza() As String
            Get
                Return Me.NumeroPolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumeroPolizaField, value) <> true) Then
                    Me.NumeroPolizaField = value
                    Me.RaisePropertyChanged("NumeroPoliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Caratula() As String
            Get
                Return Me.CaratulaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CaratulaField, value) <> true) Then
                    Me.CaratulaField = value
                    Me.RaisePropertyChanged("Caratula")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Mensajes has the same Nothing-versus-empty distinction as in RespuestaCotizar.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract wrapping credentials and a client record, serialized as credencial and then
    ''' cliente (Order 1). Its property names are lower-case, so the element names are too. Because
    ''' XML is case-sensitive, "credencial" here and "Credencial" in DatosGuardar are different
    ''' elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosCliente", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Cotizador"),  _
     System.SerializableAttribute()>  _
    Public Class DatosCliente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private credencialField As Credenciales
        
        ''' <summary>
        ''' Cliente belongs to a different contract namespace. The cliente element itself is written
        ''' in this contract's namespace, while its child elements use Cliente's namespace.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private clienteField As Cliente
        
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
        ''' Visual Basic identifiers ignore case, but the wire name keeps this exact lower-case
        ''' spelling. Changing it to "Credencial" would alter the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property credencial() As Credenciales
            Get
                Return Me.credencialField
            End Get
            Set
                If (Object.ReferenceEquals(Me.credencialField, value) <> true) Then
                    Me.credencialField = value
                    Me.RaisePropertyChanged("credencial")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=1 puts cliente after credencial, which has no Order. Replacing the Cliente
        ''' reference notifies listeners, but edits inside that Cliente raise only Cliente's own
        ''' events.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property cliente() As Cliente
            Get
                Return Me.clienteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.clienteField, value) <> true) Then
                    Me.clienteField = value
                    Me.RaisePropertyChanged("cliente")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Client record in its own contract namespace. The wire order is ClaveCliente and Nombre
    ''' alphabetically, then ApellidoPaterno through domicilios by Order 2 to 9. The class stores
    ''' each value as given and validates nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Cliente", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"),  _
     System.SerializableAttribute()>  _
    Public Class Cliente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveClienteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApellidoPaternoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApellidoMaternoField As String
        
        ''' <summary>
        ''' The three *_RFC parts are kept as separate strings. This class never joins, pads or
        ''' checks them against each other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SIGLA_RFCField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FECHA_RFCField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HOMO_RFCField As String
        
        ''' <summary>
        ''' FechaNacimiento is a String, so no date parsing happens on either side of serialization
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaNacimientoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoPersonaField As String
        
        ''' <summary>
        ''' The array of Domicilio is stored by reference. It is Nothing when the element was
        ''' absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private domiciliosField() As Domicilio
        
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
        Public Property ClaveCliente() As String
            Get
                Return Me.ClaveClienteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveClienteField, value) <> true) Then
                    Me.ClaveClienteField = value
                    Me.RaisePropertyChanged("ClaveCliente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property ApellidoPaterno() As String
            Get
                Return Me.ApellidoPaternoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApellidoPaternoField, value) <> true) Then
                    Me.ApellidoPaternoField = value
                    Me.RaisePropertyChanged("ApellidoPaterno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property SIGLA_RFC() As String
            Get
                Return Me.SIGLA_RFCField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SIGLA_RFCField, value) <> true) Then
                    Me.SIGLA_RFCField = value
                    Me.RaisePropertyChanged("SIGLA_RFC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property FECHA_RFC() As String
            Get
                Return Me.FECHA_RFCField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FECHA_RFCField, value) <> true) Then
                    Me.FECHA_RFCField = value
                    Me.RaisePropertyChanged("FECHA_RFC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property HOMO_RFC() As String
            Get
                Return Me.HOMO_RFCField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HOMO_RFCField, value) <> true) Then
                    Me.HOMO_RFCField = value
                    Me.RaisePropertyChanged("HOMO_RFC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property FechaNacimiento() As String
            Get
                Return Me.FechaNacimientoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FechaNacimientoField, value) <> true) Then
                    Me.FechaNacimientoField = value
                    Me.RaisePropertyChanged("FechaNacimiento")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' TipoPersona is a free String. No set of allowed values is enforced here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property TipoPersona() As String
            Get
                Return Me.TipoPersonaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoPersonaField, value) <> true) Then
                    Me.TipoPersonaField = value
                    Me.RaisePropertyChanged("TipoPersona")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The lower-case property name is the wire name. Replacing the array raises the event, but
        ''' editing its elements in place does not.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public Property domicilios() As Domicilio()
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Handlers run synchronously after the field is assigned. With no subscribers, the call
        ''' does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
