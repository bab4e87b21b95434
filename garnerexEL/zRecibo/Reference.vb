' Defines the data and message types for a second SOAP operation. The request carries agent,
' endorsement, policy and credentials, with no letterhead flag, and the reply carries a result
' code, a message and binary content. The request message contract
' getWSImpresionrecibosAutosRequest holds a WSImpresionReciboReq directly as its body element. The
' reply contract getWSImpresionrecibosAutosResponse1 holds a getWSImpresionrecibosAutosResponse,
' which in turn holds the WSImpresionReciboRes. Each data class stores values in private fields
' and raises PropertyChanged with the property's name after every set.
Namespace zRecibo

    ''' <summary>
    ''' AnonymousType:=true maps this class to a schema type declared inline within its element
    ''' instead of a named type. Its element name on the wire comes from the message contract member
    ''' that holds it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class WSImpresionReciboReq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Integer fields default to 0 and are always serialized, so an unset value is sent as 0
        ''' rather than omitted.
        ''' </summary>
        Private agenteField As Integer

        Private endosoField As Integer

        Private polizaField As Integer

        ''' <summary>
        ''' Strings left Nothing are not written, so the request simply lacks that element.
        ''' </summary>
        Private usuarioField As String

        Private passwordField As String

        ''' <summary>
        ''' XmlSerializer emits the five elements in Order 0 to 4, and the reader expects that
        ''' sequence. Changing an Order value alters the wire format.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property agente() As Integer
            Get
                Return Me.agenteField
            End Get
            Set
                Me.agenteField = value
                ' The event is raised after the new value is stored, so handlers read the updated
                ' value.
                Me.RaisePropertyChanged("agente")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property endoso() As Integer
            Get
                Return Me.endosoField
            End Get
            Set
                Me.endosoField = value
                Me.RaisePropertyChanged("endoso")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property poliza() As Integer
            Get
                Return Me.polizaField
            End Get
            Set
                Me.polizaField = value
                Me.RaisePropertyChanged("poliza")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
                Me.RaisePropertyChanged("usuario")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property

        ''' <summary>
        ''' With no handler attached, RaiseEvent is a no-op, so the class works without subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The string must match the property name exactly for listeners that filter by property
        ''' name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Reply payload, declared as a named schema type, unlike the request and the outer reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class WSImpresionReciboRes
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Remains 0 when the element is absent, indistinguishable from a returned zero.
        ''' </summary>
        Private codigorespField As Integer

        Private mensageField As String

        ''' <summary>
        ''' The getter hands out this same array, so edits to its contents change the stored data
        ''' without notification.
        ''' </summary>
        Private reciboField() As Byte

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codigoresp() As Integer
            Get
                Return Me.codigorespField
            End Get
            Set
                Me.codigorespField = value
                Me.RaisePropertyChanged("codigoresp")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property mensage() As String
            Get
                Return Me.mensageField
            End Get
            Set
                Me.mensageField = value
                Me.RaisePropertyChanged("mensage")
            End Set
        End Property

        ''' <summary>
        ''' base64Binary tells XmlSerializer to decode the element text into bytes, at three bytes
        ''' for every four base64 characters. An absent element leaves Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", Order:=2)>  _
        Public Property recibo() As Byte()
            Get
                Return Me.reciboField
            End Get
            Set
                Me.reciboField = value
                Me.RaisePropertyChanged("recibo")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Outer reply element, declared anonymously. Its only child carries the WSImpresionReciboRes
    ''' payload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class getWSImpresionrecibosAutosResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing if the reply lacks this child, so callers must check before reading codigoresp
        ''' or recibo.
        ''' </summary>
        Private wSImpresionReciboResField As WSImpresionReciboRes

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property WSImpresionReciboRes() As WSImpresionReciboRes
            Get
                Return Me.wSImpresionReciboResField
            End Get
            Set
                Me.wSImpresionReciboResField = value
                Me.RaisePropertyChanged("WSImpresionReciboRes")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<summary>
    '''Clase que encapsula todos los datos del cuerpo del mensaje de salida de un Mensaje
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getWSImpresionrecibosAutosRequest

        '''<summary>
        '''Elemento del cuerpo del mensaje.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com.mx/", Order:=0)>  _
        Public WSImpresionReciboReq As WSImpresionReciboReq

        ''' <summary>
        ''' Creates an empty request whose body element is assigned afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the given payload reference as the body. Nothing produces a request without it.
        ''' </summary>
        Public Sub New(ByVal WSImpresionReciboReq As garnerex.EL.zRecibo.WSImpresionReciboReq)
            MyBase.New
            Me.WSImpresionReciboReq = WSImpresionReciboReq
        End Sub
    End Class

    '''<summary>
    '''Clase que encapsula todos los datos del cuerpo del mensaje de salida de un Mensaje
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getWSImpresionrecibosAutosResponse1

        '''<summary>
        '''Elemento del cuerpo del mensaje.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com.mx/", Order:=0)>  _
        Public getWSImpresionrecibosAutosResponse As getWSImpresionrecibosAutosResponse

        ''' <summary>
        ''' Creates an empty reply wrapper whose body member is filled in later.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Keeps the given reply body reference unchanged.
        ''' </summary>
        Public Sub New(ByVal getWSImpresionrecibosAutosResponse As garnerex.EL.zRecibo.getWSImpresionrecibosAutosResponse)
            MyBase.New
            Me.getWSImpresionrecibosAutosResponse = getWSImpresionrecibosAutosResponse
        End Sub
    End Class

End Namespace
