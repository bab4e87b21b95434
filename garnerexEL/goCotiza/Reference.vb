' Defines the XML-serializable data shapes used to quote and issue auto policies through a SOAP
' service, plus two WCF client proxies that carry calls to the remote services. Each data class
' keeps every value in a private backing field and calls RaisePropertyChanged after each
' assignment, so bound views and listeners see every change. WSAutosImplClient wraps the caller's
' request object in a message envelope, sends it over the ClientBase channel, and for synchronous
' calls unwraps the single return member. WSComercialesSoapClient passes a raw XML string straight
' to the service and hands back the XmlNode it replies with. The Order values on the XML
' attributes fix element sequence in the serialized document, so property order must match what
' the service expects. Option Strict forbids implicit narrowing and late binding, which is one
' reason the client methods cast Me to the service interface with an explicit CType.
Option Strict On
Option Explicit On


Namespace goCotiza
    
    ''' <summary>
    ''' Holds the pricing result for one package: its key and description, the premium amounts, and
    ''' its coverages and receipt sets. Serializable plus XmlType puts the type under the service's
    ''' XML namespace, while each child element is written Unqualified, meaning without a namespace
    ''' of its own. RaisePropertyChanged is not declared here, so it comes from AbstractOutput.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Tarifa
        Inherits AbstractOutput
        
        Private clavePaqueteField As String
        
        Private descripcionPaqueteField As String
        
        ''' <summary>
        ''' Amounts are Nullable(Of Double) so a missing element deserializes as Nothing rather than
        ''' 0, letting callers tell "not sent" apart from a real zero amount; with IsNullable true,
        ''' a Nothing value is written as an element marked xsi:nil instead of being left out.
        ''' </summary>
        Private primaNetaField As System.Nullable(Of Double)
        
        Private ivaField As System.Nullable(Of Double)
        
        Private primaTotalField As System.Nullable(Of Double)
        
        Private derechoPolizaField As System.Nullable(Of Double)
        
        Private recargoPagoFraccField As System.Nullable(Of Double)
        
        ''' <summary>
        ''' Arrays are serialized by XmlArray as a wrapper element with one child per item; a
        ''' Nothing array becomes a nil wrapper, while a zero-length array becomes an empty wrapper,
        ''' so the two round-trip differently.
        ''' </summary>
        Private coberturasField() As Cobertura
        
        Private recibosField() As ConjuntoRecibos
        
        ''' <summary>
        ''' Once any member of a type carries an Order value, XmlSerializer requires every
        ''' serialized member of that type to carry one too, so a new property needs its own Order
        ''' or serialization fails with an InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property clavePaquete() As String
            Get
                Return Me.clavePaqueteField
            End Get
            Set
                Me.clavePaqueteField = value
                ' The notification is raised after the field is written, so handlers that read the
                ' property see the new value; it fires on every set, even when the value is
                ' unchanged.
                Me.RaisePropertyChanged("clavePaquete")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property descripcionPaquete() As String
            Get
                Return Me.descripcionPaqueteField
            End Get
            Set
                Me.descripcionPaqueteField = value
                Me.RaisePropertyChanged("descripcionPaquete")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property primaNeta() As System.Nullable(Of Double)
            Get
                Return Me.primaNetaField
            End Get
            Set
                Me.primaNetaField = value
                Me.RaisePropertyChanged("primaNeta")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property iva() As System.Nullable(Of Double)
            Get
                Return Me.ivaField
            End Get
            Set
                Me.ivaField = value
                Me.RaisePropertyChanged("iva")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property primaTotal() As System.Nullable(Of Double)
            Get
                Return Me.primaTotalField
            End Get
            Set
                Me.primaTotalField = value
                Me.RaisePropertyChanged("primaTotal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property derechoPoliza() As System.Nullable(Of Double)
            Get
                Return Me.derechoPolizaField
            End Get
            Set
                Me.derechoPolizaField = value
                Me.RaisePropertyChanged("derechoPoliza")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property recargoPagoFracc() As System.Nullable(Of Double)
            Get
                Return Me.recargoPagoFraccField
            End Get
            Set
                Me.recargoPagoFraccField = value
                Me.RaisePropertyChanged("recargoPagoFracc")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArrayItem gives no ElementName, so each item element takes the name of its type,
        ''' Cobertura here, inside the coberturas wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=7),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property coberturas() As Cobertura()
            Get
                Return Me.coberturasField
            End Get
            Set
                Me.coberturasField = value
                Me.RaisePropertyChanged("coberturas")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 8 puts the receipt sets last, after the coverages, in the serialized Tarifa
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property recibos() As ConjuntoRecibos()
            Get
                Return Me.recibosField
            End Get
            Set
                Me.recibosField = value
                Me.RaisePropertyChanged("recibos")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries two string values, clave and numOficina, in that element order. Like Tarifa, it
    ''' relies on AbstractOutput for change notification.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Agente
        Inherits AbstractOutput
        
        Private claveField As String
        
        Private numOficinaField As String
        
        ''' <summary>
        ''' Kept as a String rather than a number, so leading zeros or non-digit characters in the
        ''' value survive the round trip unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property clave() As String
            Get
                Return Me.claveField
            End Get
            Set
                Me.claveField = value
                Me.RaisePropertyChanged("clave")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property numOficina() As String
            Get
                Return Me.numOficinaField
            End Get
            Set
                Me.numOficinaField = value
                Me.RaisePropertyChanged("numOficina")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Aggregates the objects returned for an issued policy, from poliza through tarifa,
    ''' datImpresion and documentacion, in that element order. Any of these may be Nothing after
    ''' deserialization, because each member is nullable and nothing here checks that it is present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ResponseEmisionAutos
        Inherits AbstractOutput
        
        Private polizaField As Poliza
        
        Private aseguradoField As Asegurado
        
        Private agenteField As Agente
        
        Private vehiculoField As Vehiculo
        
        ''' <summary>
        ''' The same Tarifa type described above, so pricing read from an issue response has the
        ''' same shape as pricing read elsewhere.
        ''' </summary>
        Private tarifaField As Tarifa
        
        ''' <summary>
        ''' An array, unlike the single-object members around it, and so serialized through a
        ''' wrapper element.
        ''' </summary>
        Private datImpresionField() As DATImpresion
        
        Private documentacionField As Documentacion
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property poliza() As Poliza
            Get
                Return Me.polizaField
            End Get
            Set
                Me.polizaField = value
                Me.RaisePropertyChanged("poliza")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property asegurado() As Asegurado
            Get
                Return Me.aseguradoField
            End Get
            Set
                Me.aseguradoField = value
                Me.RaisePropertyChanged("asegurado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property agente() As Agente
            Get
                Return Me.agenteField
            End Get
            Set
                Me.agenteField = value
                Me.RaisePropertyChanged("agente")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property vehiculo() As Vehiculo
            Get
                Return Me.vehiculoField
            End Get
            Set
                Me.vehiculoField = value
                Me.RaisePropertyChanged("vehiculo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property tarifa() As Tarifa
            Get
                Return Me.tarifaField
            End Get
            Set
                Me.tarifaField = value
                Me.RaisePropertyChanged("tarifa")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 5 is shared between this wrapper element and its items; the items themselves take
        ''' no Order, because Order applies to members and not to array entries.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property datImpresion() As DATImpresion()
            Get
                Return Me.datImpresionField
            End Get
            Set
                Me.datImpresionField = value
                Me.RaisePropertyChanged("datImpresion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property documentacion() As Documentacion
            Get
                Return Me.documentacionField
            End Get
            Set
                Me.documentacionField = value
                Me.RaisePropertyChanged("documentacion")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes one quoted package: its key, description, option code, results per payment form,
    ''' its base and optional coverages, and a tariff quote. It inherits AbstractLayout rather than
    ''' AbstractOutput, and gets RaisePropertyChanged from there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Paquete
        Inherits AbstractLayout
        
        Private clavePaqueteField As String
        
        Private descripcionField As String
        
        Private codigoOpcionField As String
        
        Private resultadosFormaPagoField() As ResultadoFormaPago
        
        ''' <summary>
        ''' Base and optional coverages share the CoberturaCotizada type; only the wrapper element
        ''' name, coberturas or coberturasOpcionales, tells them apart in the XML.
        ''' </summary>
        Private coberturasField() As CoberturaCotizada
        
        Private coberturasOpcionalesField() As CoberturaCotizada
        
        ''' <summary>
        ''' Typed as CotizacionTarifa, not Tarifa, so this quote shape is kept separate from the one
        ''' in an issue response.
        ''' </summary>
        Private cotizacionField As CotizacionTarifa
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property clavePaquete() As String
            Get
                Return Me.clavePaqueteField
            End Get
            Set
                Me.clavePaqueteField = value
                Me.RaisePropertyChanged("clavePaquete")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
                Me.RaisePropertyChanged("descripcion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property codigoOpcion() As String
            Get
                Return Me.codigoOpcionField
            End Get
            Set
                Me.codigoOpcionField = value
                Me.RaisePropertyChanged("codigoOpcion")
            End Set
        End Property
        
        ''' <summary>
        ''' Its position as element 3 means it is written before the coverage lists, even though the
        ''' backing fields are declared in the same order only by convention.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property resultadosFormaPago() As ResultadoFormaPago()
            Get
                Return Me.resultadosFormaPagoField
            End Get
            Set
                Me.resultadosFormaPagoField = value
                Me.RaisePropertyChanged("resultadosFormaPago")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property coberturas() As CoberturaCotizada()
            Get
                Return Me.coberturasField
            End Get
            Set
                Me.coberturasField = value
                Me.RaisePropertyChanged("coberturas")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property coberturasOpcionales() As CoberturaCotizada()
            Get
                Return Me.coberturasOpcionalesField
            End Get
            Set
                Me.coberturasOpcionalesField = value
                Me.RaisePropertyChanged("coberturasOpcionales")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property cotizacion() As CotizacionTarifa
            Get
                Return Me.cotizacionField
            End Get
            Set
                Me.cotizacionField = value
                Me.RaisePropertyChanged("cotizacion")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes a single quoted coverage: identifier, description, type, net premium, insured sum,
    ''' an optional result object and its array of elements. Money values are nullable doubles, with
    ''' the same missing-versus-zero rule as Tarifa.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class CoberturaCotizada
        Inherits AbstractLayout
        
        Private idField As String
        
        Private descripcionField As String
        
        Private tipoCoberturaField As String
        
        ''' <summary>
        ''' Double keeps a binary floating-point value, so amounts such as 0.1 are stored only
        ''' approximately; any rounding for display or sums is left to the caller.
        ''' </summary>
        Private primaNetaField As System.Nullable(Of Double)
        
        Private sumaAseguradaField As System.Nullable(Of Double)
        
        Private resultadoCoberturaField As ResultadoCobertura
        
        Private elementosCoberturaField() As ElementoCobertura
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
                Me.RaisePropertyChanged("descripcion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property tipoCobertura() As String
            Get
                Return Me.tipoCoberturaField
            End Get
            Set
                Me.tipoCoberturaField = value
                Me.RaisePropertyChanged("tipoCobertura")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property primaNeta() As System.Nullable(Of Double)
            Get
                Return Me.primaNetaField
            End Get
            Set
                Me.primaNetaField = value
                Me.RaisePropertyChanged("primaNeta")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property sumaAsegurada() As System.Nullable(Of Double)
            Get
                Return Me.sumaAseguradaField
            End Get
            Set
                Me.sumaAseguradaField = value
                Me.RaisePropertyChanged("sumaAsegurada")
            End Set
        End Property
        
        ''' <summary>
        ''' A single nested object rather than an array, so it serializes as one element that is nil
        ''' when unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property resultadoCobertura() As ResultadoCobertura
            Get
                Return Me.resultadoCoberturaField
            End Get
            Set
                Me.resultadoCoberturaField = value
                Me.RaisePropertyChanged("resultadoCobertura")
            End Set
        End Property
        
        ''' <summary>
        ''' Each item element inside the elementosCobertura wrapper is named after its type,
        ''' ElementoCobertura.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property elementosCobertura() As ElementoCobertura()
            Get
                Return Me.elementosCoberturaField
            End Get
            Set
                Me.elementosCoberturaField = value
                Me.RaisePropertyChanged("elementosCobertura")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Envelope returned by the issue operation, pairing an error string with the
    ''' ResponseEmisionAutos payload; callers read whichever member the service filled. Unlike the
    ''' data classes, it inherits Object directly and implements INotifyPropertyChanged itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ResponseEmisionAutosWrapper
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private errorField As String
        
        Private responseField As ResponseEmisionAutos
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                ' The name passed is the plain property name "error", not the bracketed form,
                ' which matches what binding frameworks compare against.
                Me.RaisePropertyChanged("error")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property response() As ResponseEmisionAutos
            Get
                Return Me.responseField
            End Get
            Set
                Me.responseField = value
                Me.RaisePropertyChanged("response")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared explicitly because this class has no base type that supplies the event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that subclasses can raise the event for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setting a property on an
            ' unbound instance needs no null check.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF client for the auto quote and issue service. Each operation appears twice: an interface
    ''' implementation that sends the message-contract request over the channel, and a friendlier
    ''' overload that builds that request from a plain payload. ClientBase owns the channel, so a
    ''' client instance should be closed or aborted when the caller is done with it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WSAutosImplClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.goCotiza.WSAutosImpl)
        Implements garnerex.EL.goCotiza.WSAutosImpl
        
        ''' <summary>
        ''' With no arguments, ClientBase loads the endpoint for this contract from the application
        ''' configuration, and it fails if that configuration holds none or more than one matching
        ''' endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the named endpoint element from configuration, which is the usual choice when
        ''' several endpoints exist for the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviour from the named configuration but overrides its address with
        ''' the given URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client wholly in code from a binding and address, with no configuration file
        ''' needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The interface member is implemented under a prefixed name and hidden from IntelliSense
        ''' by EditorBrowsable Advanced, which frees the plain name emitirPoliza for the
        ''' payload-based overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function goCotiza_WSAutosImpl_emitirPoliza(ByVal request As garnerex.EL.goCotiza.emitirPolizaRequest) As garnerex.EL.goCotiza.emitirPolizaResponse Implements garnerex.EL.goCotiza.WSAutosImpl.emitirPoliza
            ' Channel is the proxy ClientBase creates on first use; the first call opens it if it
            ' is not already open, so a faulted channel makes later calls on this instance fail.
            Return MyBase.Channel.emitirPoliza(request)
        End Function
        
        ''' <summary>
        ''' Wraps a RequestEmisionAutos in an emitirPolizaRequest, sends it, and returns only the
        ''' emitirPolizaReturn member of the reply, so callers never handle the message envelope.
        ''' </summary>
        Public Function emitirPoliza(ByVal requestEmisionAutos As garnerex.EL.goCotiza.RequestEmisionAutos) As garnerex.EL.goCotiza.ResponseEmisionAutosWrapper
            Dim inValue As garnerex.EL.goCotiza.emitirPolizaRequest = New garnerex.EL.goCotiza.emitirPolizaRequest()
            inValue.requestEmisionAutos = requestEmisionAutos
            ' The cast to WSAutosImpl is needed because the envelope-based method exists only as
            ' an interface implementation; without it, emitirPoliza here would name this payload
            ' overload, which does not accept an emitirPolizaRequest.
            Dim retVal As garnerex.EL.goCotiza.emitirPolizaResponse = CType(Me,garnerex.EL.goCotiza.WSAutosImpl).emitirPoliza(inValue)
            Return retVal.emitirPolizaReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function goCotiza_WSAutosImpl_emitirPolizaAsync(ByVal request As garnerex.EL.goCotiza.emitirPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.goCotiza.emitirPolizaResponse) Implements garnerex.EL.goCotiza.WSAutosImpl.emitirPolizaAsync
            Return MyBase.Channel.emitirPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same envelope as the synchronous form but returns the Task of the raw
        ''' emitirPolizaResponse, so async callers must read emitirPolizaReturn themselves once the
        ''' task completes.
        ''' </summary>
        Public Function emitirPolizaAsync(ByVal requestEmisionAutos As garnerex.EL.goCotiza.RequestEmisionAutos) As System.Threading.Tasks.Task(Of garnerex.EL.goCotiza.emitirPolizaResponse)
            Dim inValue As garnerex.EL.goCotiza.emitirPolizaRequest = New garnerex.EL.goCotiza.emitirPolizaRequest()
            inValue.requestEmisionAutos = requestEmisionAutos
            ' The cast works as in the synchronous path, reaching the async interface
            ' implementation over the channel.
            Return CType(Me,garnerex.EL.goCotiza.WSAutosImpl).emitirPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Quote counterpart of the hidden issue method, forwarding the cotizarPolizaRequest
        ''' envelope unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function goCotiza_WSAutosImpl_cotizarPoliza(ByVal request As garnerex.EL.goCotiza.cotizarPolizaRequest) As garnerex.EL.goCotiza.cotizarPolizaResponse Implements garnerex.EL.goCotiza.WSAutosImpl.cotizarPoliza
            Return MyBase.Channel.cotizarPoliza(request)
        End Function
        
        ''' <summary>
        ''' Wraps a RequestCotizacionAutos in a cotizarPolizaRequest and returns the unwrapped
        ''' ResponseCotizacionAutosWrapper from cotizarPolizaReturn.
        ''' </summary>
        Public Function cotizarPoliza(ByVal requestCotizacionAutos As garnerex.EL.goCotiza.RequestCotizacionAutos) As garnerex.EL.goCotiza.ResponseCotizacionAutosWrapper
            Dim inValue As garnerex.EL.goCotiza.cotizarPolizaRequest = New garnerex.EL.goCotiza.cotizarPolizaRequest()
            inValue.requestCotizacionAutos = requestCotizacionAutos
            ' The interface cast again routes the call to the envelope-based implementation
            ' instead of back to this overload.
            Dim retVal As garnerex.EL.goCotiza.cotizarPolizaResponse = CType(Me,garnerex.EL.goCotiza.WSAutosImpl).cotizarPoliza(inValue)
            Return retVal.cotizarPolizaReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function goCotiza_WSAutosImpl_cotizarPolizaAsync(ByVal request As garnerex.EL.goCotiza.cotizarPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.goCotiza.cotizarPolizaResponse) Implements garnerex.EL.goCotiza.WSAutosImpl.cotizarPolizaAsync
            Return MyBase.Channel.cotizarPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' As with emitirPolizaAsync, the Task yields the envelope cotizarPolizaResponse, not the
        ''' unwrapped wrapper the synchronous form returns.
        ''' </summary>
        Public Function cotizarPolizaAsync(ByVal requestCotizacionAutos As garnerex.EL.goCotiza.RequestCotizacionAutos) As System.Threading.Tasks.Task(Of garnerex.EL.goCotiza.cotizarPolizaResponse)
            Dim inValue As garnerex.EL.goCotiza.cotizarPolizaRequest = New garnerex.EL.goCotiza.cotizarPolizaRequest()
            inValue.requestCotizacionAutos = requestCotizacionAutos
            Return CType(Me,garnerex.EL.goCotiza.WSAutosImpl).cotizarPolizaAsync(inValue)
        End Function
    End Class
End Namespace


Namespace gRecibo
    
    ''' <summary>
    ''' WCF client for a second SOAP service. Each operation takes a single XML string and returns
    ''' the service's reply as an XmlNode, with sync and async forms of each, and no typed request
    ''' or response classes in between. Building the request XML and reading the result node are
    ''' left to the caller; the constructors behave as those of WSAutosImplClient.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WSComercialesSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.gRecibo.WSComercialesSoap)
        Implements garnerex.EL.gRecibo.WSComercialesSoap
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The string is sent as is, so it must already be the XML text the service expects; the
        ''' returned XmlNode is whatever the reply holds, and the caller inspects it for results or
        ''' errors.
        ''' </summary>
        Public Function cancelarPoliza(ByVal miXml As String) As System.Xml.XmlNode Implements garnerex.EL.gRecibo.WSComercialesSoap.cancelarPoliza
            Return MyBase.Channel.cancelarPoliza(miXml)
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task directly; faults surface when the task is awaited, not when
        ''' this method returns.
        ''' </summary>
        Public Function cancelarPolizaAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.gRecibo.WSComercialesSoap.cancelarPolizaAsync
            Return MyBase.Channel.cancelarPolizaAsync(miXml)
        End Function
        
        ''' <summary>
        ''' Follows the same forward-a-string pattern as cancelarPoliza, with no change to the input
        ''' or the returned node.
        ''' </summary>
        Public Function anularAgrupacion(ByVal miXml As String) As System.Xml.XmlNode Implements garnerex.EL.gRecibo.WSComercialesSoap.anularAgrupacion
            Return MyBase.Channel.anularAgrupacion(miXml)
        End Function
        
        Public Function anularAgrupacionAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.gRecibo.WSComercialesSoap.anularAgrupacionAsync
            Return MyBase.Channel.anularAgrupacionAsync(miXml)
        End Function
        
        ''' <summary>
        ''' Same pattern; the reply node is returned without any check of its content.
        ''' </summary>
        Public Function consolidarAgrup(ByVal miXml As String) As System.Xml.XmlNode Implements garnerex.EL.gRecibo.WSComercialesSoap.consolidarAgrup
            Return MyBase.Channel.consolidarAgrup(miXml)
        End Function
        
        Public Function consolidarAgrupAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.gRecibo.WSComercialesSoap.consolidarAgrupAsync
            Return MyBase.Channel.consolidarAgrupAsync(miXml)
        End Function
        
        ''' <summary>
        ''' A query operation that uses the same single-string contract as the operations that
        ''' change data.
        ''' </summary>
        Public Function consultarReciboGlobal(ByVal miXml As String) As System.Xml.XmlNode Implements garnerex.EL.gRecibo.WSComercialesSoap.consultarReciboGlobal
            Return MyBase.Channel.consultarReciboGlobal(miXml)
        End Function
        
        Public Function consultarReciboGlobalAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.gRecibo.WSComercialesSoap.consultarReciboGlobalAsync
            Return MyBase.Channel.consultarReciboGlobalAsync(miXml)
        End Function
        
        ''' <summary>
        ''' Same pattern, forwarding the XML string to the channel.
        ''' </summary>
        Public Function crearAgrupacion(ByVal miXml As String) As System.Xml.XmlNode Implements garnerex.EL.gRecibo.WSComercialesSoap.crearAgrupacion
            Return MyBase.Channel.crearAgrupacion(miXml)
        End Function
        
        Public Function crearAgrupacionAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.gRecibo.WSComercialesSoap.crearAgrupacionAsync
            Return MyBase.Channel.crearAgrupacionAsync(miXml)
        End Function
        
        Public Function eliminarAgrupacion(ByVal miXml As String) As System.Xml.XmlNode Implements garnerex.EL.gRecibo.WSComercialesSoap.eliminarAgrupacion
            Return MyBase.Channel.eliminarAgrupacion(miXml)
        End Function
        
        Public Function eliminarAgrupacionAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.gRecibo.WSComercialesSoap.eliminarAgrupacionAsync
            Return MyBase.Channel.eliminarAgrupacionAsync(miXml)
        End Function
        
        ''' <summary>
        ''' Takes its XML under the name strXML instead of miXml, but sends the string exactly as
        ''' the other operations do.
        ''' </summary>
        Public Function impresionFactura(ByVal strXML As String) As System.Xml.XmlNode Implements garnerex.EL.gRecibo.WSComercialesSoap.impresionFactura
            Return MyBase.Channel.impresionFactura(strXML)
        End Function
        
        Public Function impresionFacturaAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.gRecibo.WSComercialesSoap.impresionFacturaAsync
            Return MyBase.Channel.impresionFacturaAsync(strXML)
        End Function
        
        ''' <summary>
        ''' Same forwarding as impresionFactura, returning the service's XmlNode unchanged.
        ''' </summary>
        Public Function impresionRecibos(ByVal strXML As String) As System.Xml.XmlNode Implements garnerex.EL.gRecibo.WSComercialesSoap.impresionRecibos
            Return MyBase.Channel.impresionRecibos(strXML)
        End Function
        
        ''' <summary>
        ''' Async form of impresionRecibos; the last operation on this client, built in the same way
        ''' as the rest.
        ''' </summary>
        Public Function impresionRecibosAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.gRecibo.WSComercialesSoap.impresionRecibosAsync
            Return MyBase.Channel.impresionRecibosAsync(strXML)
        End Function
    End Class
End Namespace
