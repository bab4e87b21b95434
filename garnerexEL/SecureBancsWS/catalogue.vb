' Defines the XML data shapes for two service operations. The catalogue lookup request pairs user,
' role, request and catalogue identifiers with agent information. Its response echoes a request
' identifier and carries catalogue details plus any error entries. A document fetch uses wrapped
' message contracts, each carrying one polymorphic document item. The catalogue types and
' base64Binary are read and written by XmlSerializer through their public properties, with Order
' values fixing element sequence, and each of their setters raises PropertyChanged. The document
' contracts expose plain public fields instead and raise no notifications.
Option Strict On
Option Explicit On


Namespace SecureBancsWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class catalogueResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The serializer reads and writes requestId through the property, not this field, so the
        ''' value is serialized as element requestId at position 0.
        ''' </summary>
        Private requestIdField As String
        
        Private catalogueDetailsField As catalogueDetails
        
        ''' <summary>
        ''' Because the property uses XmlElement rather than XmlArray, each entry is written as its
        ''' own repeated errorDetails element with no wrapper element around the group.
        ''' </summary>
        Private errorDetailsField() As errorDetails
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property requestId() As String
            Get
                Return Me.requestIdField
            End Get
            Set
                Me.requestIdField = value
                ' The notification fires after the store on every assignment, even when the new
                ' value equals the old one, so listeners must tolerate repeated events for the
                ' same value.
                Me.RaisePropertyChanged("requestId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property catalogueDetails() As catalogueDetails
            Get
                Return Me.catalogueDetailsField
            End Get
            Set
                Me.catalogueDetailsField = value
                Me.RaisePropertyChanged("catalogueDetails")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("errorDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property errorDetails() As errorDetails()
            Get
                ' IsNullable on this array applies to its entries: a Nothing entry is written as
                ' an empty errorDetails element marked xsi:nil instead of being dropped.
                Return Me.errorDetailsField
            End Get
            Set
                Me.errorDetailsField = value
                Me.RaisePropertyChanged("errorDetails")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes Visual Basic create the hidden PropertyChangedEvent delegate
        ''' field that RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed on another thread
            ' between the check and the call cannot leave a Nothing delegate to be invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the call is skipped, so setting a
            ' property on an unobserved object costs only the store.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class catalogue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The four fields map to elements written in the Order given on their properties:
        ''' userCode, roleCode, requestId, then catalogueName, all unqualified.
        ''' </summary>
        Private userCodeField As String
        
        Private roleCodeField As String
        
        Private requestIdField As String
        
        Private catalogueNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property userCode() As String
            Get
                Return Me.userCodeField
            End Get
            Set
                Me.userCodeField = value
                Me.RaisePropertyChanged("userCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property roleCode() As String
            Get
                Return Me.roleCodeField
            End Get
            Set
                Me.roleCodeField = value
                Me.RaisePropertyChanged("roleCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property requestId() As String
            Get
                Return Me.requestIdField
            End Get
            Set
                Me.requestIdField = value
                Me.RaisePropertyChanged("requestId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property catalogueName() As String
            Get
                Return Me.catalogueNameField
            End Get
            Set
                Me.catalogueNameField = value
                Me.RaisePropertyChanged("catalogueName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class keeps its own copy of this helper because the classes share no base type; it
        ''' snapshots the delegate the same way as in catalogueResponse.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class catalogueRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The catalogue body is written first (Order 0) and agentInfo second (Order 1); a member
        ''' left as Nothing is omitted from the XML because IsNullable is not set.
        ''' </summary>
        Private catalogueField As catalogue
        
        Private agentInfoField As agentInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property catalogue() As catalogue
            Get
                Return Me.catalogueField
            End Get
            Set
                Me.catalogueField = value
                Me.RaisePropertyChanged("catalogue")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property agentInfo() As agentInfo
            Get
                Return Me.agentInfoField
            End Get
            Set
                Me.agentInfoField = value
                Me.RaisePropertyChanged("agentInfo")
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.w3.org/2005/05/xmlmime")>  _
    Partial Public Class base64Binary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The xmlmime namespace declared on this type makes contentType a namespace-qualified
        ''' attribute of the element rather than a plain unprefixed one.
        ''' </summary>
        Private contentTypeField As String
        
        ''' <summary>
        ''' Value is the element's text content encoded as base64: bytes 1, 2, 3 serialize as the
        ''' text AQID, and reading AQID back yields the same three bytes.
        ''' </summary>
        Private valueField() As Byte
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>  _
        Public Property contentType() As String
            Get
                Return Me.contentTypeField
            End Get
            Set
                Me.contentTypeField = value
                Me.RaisePropertyChanged("contentType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="base64Binary")>  _
        Public Property Value() As Byte()
            Get
                Return Me.valueField
            End Get
            Set
                ' The setter keeps the caller's array reference, so later changes made directly to
                ' that array's bytes raise no PropertyChanged.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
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
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getDocument", WrapperNamespace:="http://axa.mx/visor", IsWrapped:=true)>  _
    Partial Public Class getPolicyDocumentRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("downloadDocument", GetType(downloadDocument), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlElementAttribute("viewDocument", GetType(viewDocument), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Item As abstractDocument
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://axa.mx/visor", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public agentInfo As agentInfo
        
        '''<remarks/>
        Public Sub New()
            ' Leaves Item and agentInfo as Nothing so they can be filled in member by member
            ' afterwards.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal Item As abstractDocument, ByVal agentInfo As agentInfo)
            ' Both members travel inside one getDocument wrapper element. Item is unqualified
            ' because its namespace is empty, while agentInfo is qualified with the wrapper's
            ' namespace.
            MyBase.New
            ' Item's runtime type chooses its element name: a downloadDocument instance is written
            ' as downloadDocument and a viewDocument as viewDocument. On reading, the element name
            ' decides which of the two types is created. Any other abstractDocument subtype has no
            ' mapping, so the serializer rejects it.
            Me.Item = Item
            Me.agentInfo = agentInfo
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getDocumentResponse", WrapperNamespace:="http://axa.mx/visor", IsWrapped:=true)>  _
    Partial Public Class getPolicyDocumentResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("downloadDocumentResponse", GetType(downloadDocumentResponse), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlElementAttribute("viewDocumentResponse", GetType(viewDocumentResponse), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Item As abstractDocumentResponse
        
        '''<remarks/>
        Public Sub New()
            ' Leaves Item as Nothing so the document result can be assigned after construction.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal Item As abstractDocumentResponse)
            ' The body is wrapped in a getDocumentResponse element, and Item is its only member.
            MyBase.New
            ' The element name decides the concrete type on reading: downloadDocumentResponse or
            ' viewDocumentResponse. Callers test Item with TypeOf to learn which kind of answer
            ' came back before casting.
            Me.Item = Item
        End Sub
    End Class
    
End Namespace
