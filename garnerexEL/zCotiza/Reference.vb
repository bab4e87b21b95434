' Defines the XML-serialized data types and the service client for the getWSCotizacionAutos
' operation, which takes a SOLICITUD_COT_AUTOS_REQ_Type and returns a
' SOLICITUD_COT_AUTOS_RES_Type. The response nests an array of PAQUETE_Type, and each of those
' nests arrays of COBERTURA_Type and FORMA_PAGO_Type, so data flows from the service into that
' tree. Each data class keeps its values in private backing fields, and every property setter
' raises PropertyChanged with the property's name. The two message classes are unwrapped envelopes
' around the single payload. WSCotizacionAutosTypeClient builds such an envelope, sends it through
' the ClientBase channel and hands back the result.
Option Strict On
Option Explicit On


Namespace zCotiza
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class COBERTURA_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields start at 0 or Nothing and stay that way until a setter runs, whether from
        ''' caller code or from the XmlSerializer filling the object from a response.
        ''' </summary>
        Private id_coberturaField As Integer
        
        Private descripcion_coberturaField As String
        
        Private tipo_coberturaField As Integer
        
        ''' <summary>
        ''' The Decimal fields map to xs:decimal, so monto_asegurado, ppdm_deducible and prima keep
        ''' exact base-10 values through the XML round trip instead of being rounded as binary
        ''' floating point would be.
        ''' </summary>
        Private monto_aseguradoField As Decimal
        
        Private porcentaje_deducibleField As Integer
        
        Private ppdm_deducibleField As Decimal
        
        Private primaField As Decimal
        
        Private id_modifMontoField As Integer
        
        Private id_modifDeducibleField As Integer
        
        Private id_seleccionField As Integer
        
        Private id_descBienField As Integer
        
        Private id_mensajeCobField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id_cobertura() As Integer
            Get
                ' Every getter returns the backing field directly, with no computation or
                ' validation.
                Return Me.id_coberturaField
            End Get
            Set
                ' No equality check comes before the event. Assigning the value the property
                ' already holds still raises PropertyChanged.
                Me.id_coberturaField = value
                ' The literal passed here must match the property name exactly, because listeners
                ' compare it by text. Renaming a property without updating this string sends
                ' change events under the stale name.
                Me.RaisePropertyChanged("id_cobertura")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property descripcion_cobertura() As String
            Get
                Return Me.descripcion_coberturaField
            End Get
            Set
                ' A Nothing string is stored as is. When the object is serialized, XmlSerializer
                ' leaves the descripcion_cobertura element out rather than writing an empty one.
                Me.descripcion_coberturaField = value
                Me.RaisePropertyChanged("descripcion_cobertura")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property tipo_cobertura() As Integer
            Get
                Return Me.tipo_coberturaField
            End Get
            Set
                Me.tipo_coberturaField = value
                Me.RaisePropertyChanged("tipo_cobertura")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property monto_asegurado() As Decimal
            Get
                Return Me.monto_aseguradoField
            End Get
            Set
                Me.monto_aseguradoField = value
                Me.RaisePropertyChanged("monto_asegurado")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property porcentaje_deducible() As Integer
            Get
                Return Me.porcentaje_deducibleField
            End Get
            Set
                Me.porcentaje_deducibleField = value
                Me.RaisePropertyChanged("porcentaje_deducible")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ppdm_deducible() As Decimal
            Get
                Return Me.ppdm_deducibleField
            End Get
            Set
                Me.ppdm_deducibleField = value
                Me.RaisePropertyChanged("ppdm_deducible")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property prima() As Decimal
            Get
                Return Me.primaField
            End Get
            Set
                Me.primaField = value
                Me.RaisePropertyChanged("prima")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property id_modifMonto() As Integer
            Get
                Return Me.id_modifMontoField
            End Get
            Set
                Me.id_modifMontoField = value
                Me.RaisePropertyChanged("id_modifMonto")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property id_modifDeducible() As Integer
            Get
                Return Me.id_modifDeducibleField
            End Get
            Set
                Me.id_modifDeducibleField = value
                Me.RaisePropertyChanged("id_modifDeducible")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property id_seleccion() As Integer
            Get
                Return Me.id_seleccionField
            End Get
            Set
                Me.id_seleccionField = value
                Me.RaisePropertyChanged("id_seleccion")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property id_descBien() As Integer
            Get
                Return Me.id_descBienField
            End Get
            Set
                Me.id_descBienField = value
                Me.RaisePropertyChanged("id_descBien")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property id_mensajeCob() As Integer
            Get
                Return Me.id_mensajeCobField
            End Get
            Set
                Me.id_mensajeCobField = value
                Me.RaisePropertyChanged("id_mensajeCob")
            End Set
        End Property
        
        ''' <summary>
        ''' PropertyChanged is the only notification this class emits. Each property setter feeds it
        ''' through RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can report their own properties through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Otherwise handlers run
            ' synchronously on the thread that called the setter, before the setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class PAQUETE_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private id_paqueteField As Integer
        
        Private descripcion_paqueteField As String
        
        ''' <summary>
        ''' Because the XmlElementAttribute on COBERTURA carries an element name, each array item is
        ''' written as a repeated sibling COBERTURA element in position 2. No wrapper element holds
        ''' the list.
        ''' </summary>
        Private cOBERTURAField() As COBERTURA_Type
        
        ''' <summary>
        ''' FORMA_PAGO items follow all COBERTURA items in the XML, because of Order 3. The
        ''' serializer expects that sequence when reading.
        ''' </summary>
        Private fORMA_PAGOField() As FORMA_PAGO_Type
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id_paquete() As Integer
            Get
                Return Me.id_paqueteField
            End Get
            Set
                Me.id_paqueteField = value
                Me.RaisePropertyChanged("id_paquete")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property descripcion_paquete() As String
            Get
                Return Me.descripcion_paqueteField
            End Get
            Set
                Me.descripcion_paqueteField = value
                Me.RaisePropertyChanged("descripcion_paquete")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("COBERTURA", Order:=2)>  _
        Public Property COBERTURA() As COBERTURA_Type()
            Get
                Return Me.cOBERTURAField
            End Get
            Set
                ' Only the array reference is stored. Replacing the whole array raises
                ' PropertyChanged, but changing an item inside it, or a property of a
                ' COBERTURA_Type inside it, raises nothing on this object.
                Me.cOBERTURAField = value
                Me.RaisePropertyChanged("COBERTURA")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("FORMA_PAGO", Order:=3)>  _
        Public Property FORMA_PAGO() As FORMA_PAGO_Type()
            Get
                Return Me.fORMA_PAGOField
            End Get
            Set
                ' The same reference rule holds here. Edits to individual FORMA_PAGO_Type entries
                ' are only announced by those entries' own events.
                Me.fORMA_PAGOField = value
                Me.RaisePropertyChanged("FORMA_PAGO")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class SOLICITUD_COT_AUTOS_RES_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' These scalar fields arrive before the PAQUETE list, in element Order 0 to 4. Any that
        ''' are missing from a response stay at 0 or Nothing.
        ''' </summary>
        Private statusField As Integer
        
        Private mensajeField As String
        
        Private num_responseField As Integer
        
        Private folio_cotizacionField As Integer
        
        Private seq_paquetesField As Integer
        
        ''' <summary>
        ''' This array is the top of the nested result tree. Each PAQUETE_Type in turn carries its
        ''' own COBERTURA and FORMA_PAGO arrays.
        ''' </summary>
        Private pAQUETEField() As PAQUETE_Type
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
                Me.RaisePropertyChanged("mensaje")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property num_response() As Integer
            Get
                Return Me.num_responseField
            End Get
            Set
                Me.num_responseField = value
                Me.RaisePropertyChanged("num_response")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property folio_cotizacion() As Integer
            Get
                Return Me.folio_cotizacionField
            End Get
            Set
                Me.folio_cotizacionField = value
                Me.RaisePropertyChanged("folio_cotizacion")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property seq_paquetes() As Integer
            Get
                Return Me.seq_paquetesField
            End Get
            Set
                Me.seq_paquetesField = value
                Me.RaisePropertyChanged("seq_paquetes")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("PAQUETE", Order:=5)>  _
        Public Property PAQUETE() As PAQUETE_Type()
            Get
                ' The getter hands out the live array. Callers that modify it modify this response
                ' object.
                Return Me.pAQUETEField
            End Get
            Set
                ' As with the other array setters, only reassignment of the array triggers the
                ' notification.
                Me.pAQUETEField = value
                Me.RaisePropertyChanged("PAQUETE")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getWSCotizacionAutosRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com.mx/", Order:=0)>  _
        Public COTIZACION_AUTOS_REQUEST As SOLICITUD_COT_AUTOS_REQ_Type
        
        ''' <summary>
        ''' The parameterless constructor leaves COTIZACION_AUTOS_REQUEST as Nothing. Because the
        ''' contract is not wrapped, the message body holds just this member's element, with no
        ''' extra wrapper named after the operation.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given payload by reference. This is the object that will be serialized as the
        ''' message body.
        ''' </summary>
        Public Sub New(ByVal COTIZACION_AUTOS_REQUEST As SOLICITUD_COT_AUTOS_REQ_Type)
            MyBase.New
            Me.COTIZACION_AUTOS_REQUEST = COTIZACION_AUTOS_REQUEST
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getWSCotizacionAutosResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com.mx/", Order:=0)>  _
        Public COTIZACION_AUTOS_RESPONSE As SOLICITUD_COT_AUTOS_RES_Type
        
        ''' <summary>
        ''' Used when the response is read from the wire. WCF fills COTIZACION_AUTOS_RESPONSE after
        ''' construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the payload by reference. No checks are made, so a Nothing argument yields an
        ''' envelope with no response.
        ''' </summary>
        Public Sub New(ByVal COTIZACION_AUTOS_RESPONSE As SOLICITUD_COT_AUTOS_RES_Type)
            MyBase.New
            Me.COTIZACION_AUTOS_RESPONSE = COTIZACION_AUTOS_RESPONSE
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WSCotizacionAutosTypeClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.zCotiza.WSCotizacionAutosType)
        Implements garnerex.EL.zCotiza.WSCotizacionAutosType
        
        ''' <summary>
        ''' Takes the binding and address from the application configuration. This is the only
        ''' endpoint set up for the WSCotizacionAutosType contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration. Use this when more than one
        ''' endpoint is configured for the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named configuration's binding but overrides its address with the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes the address as an EndpointAddress object.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Skips configuration entirely. The caller supplies both the binding and the address in
        ''' code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit implementation of the contract method, hidden from IntelliSense by the
        ''' EditorBrowsable setting. Callers normally use getWSCotizacionAutos below, which reaches
        ''' this method through an interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zCotiza_WSCotizacionAutosType_getWSCotizacionAutos(ByVal request As garnerex.EL.zCotiza.getWSCotizacionAutosRequest) As garnerex.EL.zCotiza.getWSCotizacionAutosResponse Implements garnerex.EL.zCotiza.WSCotizacionAutosType.getWSCotizacionAutos
            ' Forwards the envelope unchanged to the channel held by ClientBase. Transport and
            ' serialization happen there, and any communication or fault exception propagates to
            ' the caller.
            Return MyBase.Channel.getWSCotizacionAutos(request)
        End Function
        
        ''' <summary>
        ''' The blocking call. It wraps the payload in an envelope, sends it, and returns only the
        ''' inner response object instead of the envelope.
        ''' </summary>
        Public Function getWSCotizacionAutos(ByVal COTIZACION_AUTOS_REQUEST As SOLICITUD_COT_AUTOS_REQ_Type) As SOLICITUD_COT_AUTOS_RES_Type
            ' A fresh envelope is built for every call, so two calls never share request state.
            Dim inValue As garnerex.EL.zCotiza.getWSCotizacionAutosRequest = New garnerex.EL.zCotiza.getWSCotizacionAutosRequest()
            inValue.COTIZACION_AUTOS_REQUEST = COTIZACION_AUTOS_REQUEST
            ' Casting Me to the interface routes the call to the explicit implementation above,
            ' because that member is not reachable by its interface name on the class itself. The
            ' call blocks until the reply is read.
            Dim retVal As garnerex.EL.zCotiza.getWSCotizacionAutosResponse = CType(Me,garnerex.EL.zCotiza.WSCotizacionAutosType).getWSCotizacionAutos(inValue)
            ' Unwrapping here means callers never see getWSCotizacionAutosResponse. If the service
            ' body carried no COTIZACION_AUTOS_RESPONSE element, this returns Nothing.
            Return retVal.COTIZACION_AUTOS_RESPONSE
        End Function
        
        ''' <summary>
        ''' Asynchronous counterpart of the explicit implementation. It is also hidden from
        ''' IntelliSense and reached only through the interface cast in getWSCotizacionAutosAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zCotiza_WSCotizacionAutosType_getWSCotizacionAutosAsync(ByVal request As garnerex.EL.zCotiza.getWSCotizacionAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zCotiza.getWSCotizacionAutosResponse) Implements garnerex.EL.zCotiza.WSCotizacionAutosType.getWSCotizacionAutosAsync
            ' Returns the channel's task directly, without awaiting it. Completion, faults and
            ' cancellation all surface through that task.
            Return MyBase.Channel.getWSCotizacionAutosAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking version, this returns the task of the full envelope. Callers must
        ''' read COTIZACION_AUTOS_RESPONSE from the task's result themselves.
        ''' </summary>
        Public Function getWSCotizacionAutosAsync(ByVal COTIZACION_AUTOS_REQUEST As SOLICITUD_COT_AUTOS_REQ_Type) As System.Threading.Tasks.Task(Of garnerex.EL.zCotiza.getWSCotizacionAutosResponse)
            Dim inValue As garnerex.EL.zCotiza.getWSCotizacionAutosRequest = New garnerex.EL.zCotiza.getWSCotizacionAutosRequest()
            inValue.COTIZACION_AUTOS_REQUEST = COTIZACION_AUTOS_REQUEST
            ' The interface cast picks the explicit asynchronous implementation. The task is
            ' returned as soon as the send starts, not when the reply arrives.
            Return CType(Me,garnerex.EL.zCotiza.WSCotizacionAutosType).getWSCotizacionAutosAsync(inValue)
        End Function
    End Class
End Namespace
