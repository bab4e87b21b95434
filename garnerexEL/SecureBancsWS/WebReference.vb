' Defines the XML data contracts for two namespaces: a document request family and a
' policy-issuance family. The document family has an abstract base with view and download variants
' and a nested filter pair. The issuance family has an issuance response holding per-policy
' details, and each policy detail holds quote entries. Each class keeps its values in private
' backing fields and exposes them through properties whose attributes fix element names,
' namespaces and element order for XmlSerializer. Every setter stores the value and then raises
' PropertyChanged with the property's name. Optional value-type elements are written only when
' their companion Specified flag is set as well.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SecureBancsWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(viewDocument)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(downloadDocument)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://axa.mx/ecm")>  _
    Partial Public MustInherit Class abstractDocument
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields are not serialized themselves; XmlSerializer reads and writes only the
        ''' public properties below, so a field renamed here changes nothing on the wire.
        ''' </summary>
        Private userIdField As String
        
        Private pwdField As String
        
        ''' <summary>
        ''' Byte limits ProyectoId, ExpId, ConfiguracionXml and Rama to 0–255; XmlSerializer writes
        ''' them as xs:unsignedByte, and incoming text outside that range makes deserialization
        ''' fail.
        ''' </summary>
        Private proyectoIdField As Byte
        
        Private expIdField As Byte
        
        Private agentIdField As String
        
        Private configuracionXmlField As Byte
        
        ''' <summary>
        ''' When this is Nothing the filtros element is left out entirely, because the property's
        ''' XmlElement attribute does not set IsNullable.
        ''' </summary>
        Private filtrosField As abstractDocumentFiltros
        
        Private ramaField As Byte
        
        ''' <summary>
        ''' Order values 0 to 7 fix the element sequence of the request. XmlSerializer requires
        ''' either every serialized member of a class to carry an Order or none of them to, so any
        ''' new property needs an Order too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property UserId() As String
            Get
                Return Me.userIdField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads UserId
                ' inside PropertyChanged already sees the new value.
                Me.userIdField = value
                ' No equality check is made, so assigning the same value twice raises the event
                ' twice.
                Me.RaisePropertyChanged("UserId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property Pwd() As String
            Get
                Return Me.pwdField
            End Get
            Set
                ' Stored and serialized as an ordinary string element directly after UserId;
                ' nothing in this class changes the value before it is written.
                Me.pwdField = value
                Me.RaisePropertyChanged("Pwd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property ProyectoId() As Byte
            Get
                Return Me.proyectoIdField
            End Get
            Set
                ' Any Byte is accepted here without checks; the 0–255 range comes from the type
                ' alone.
                Me.proyectoIdField = value
                Me.RaisePropertyChanged("ProyectoId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property ExpId() As Byte
            Get
                Return Me.expIdField
            End Get
            Set
                Me.expIdField = value
                Me.RaisePropertyChanged("ExpId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property AgentId() As String
            Get
                Return Me.agentIdField
            End Get
            Set
                Me.agentIdField = value
                Me.RaisePropertyChanged("AgentId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property ConfiguracionXml() As Byte
            Get
                Return Me.configuracionXmlField
            End Get
            Set
                Me.configuracionXmlField = value
                Me.RaisePropertyChanged("ConfiguracionXml")
            End Set
        End Property
        
        ''' <summary>
        ''' No element name is given, so the lower-case property name itself becomes the element
        ''' name; renaming the property would rename the element sent to the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property filtros() As abstractDocumentFiltros
            Get
                Return Me.filtrosField
            End Get
            Set
                Me.filtrosField = value
                Me.RaisePropertyChanged("filtros")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property Rama() As Byte
            Get
                Return Me.ramaField
            End Get
            Set
                Me.ramaField = value
                Me.RaisePropertyChanged("Rama")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attached to this event also receive changes made through viewDocument or
        ''' downloadDocument instances, because those subclasses inherit these same property
        ''' setters.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so subclasses can raise notifications for their own members; RaiseEvent does
        ''' nothing when no handler is attached, so setters work the same with or without listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://axa.mx/ecm")>  _
    Partial Public Class abstractDocumentFiltros
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' abstractDocumentFiltros is declared anonymous in the schema, so it only ever appears as
        ''' the content of the filtros element and never as a standalone named type.
        ''' </summary>
        Private filtropField As String
        
        Private filtrohField As String
        
        ''' <summary>
        ''' A Nothing filtrop or filtroh string is left out of the filtros content rather than
        ''' written as an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property filtrop() As String
            Get
                Return Me.filtropField
            End Get
            Set
                Me.filtropField = value
                Me.RaisePropertyChanged("filtrop")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property filtroh() As String
            Get
                Return Me.filtrohField
            End Get
            Set
                Me.filtrohField = value
                Me.RaisePropertyChanged("filtroh")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://axa.mx/ecm")>  _
    Partial Public Class viewDocument
        Inherits abstractDocument
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://axa.mx/ecm")>  _
    Partial Public Class downloadDocument
        Inherits abstractDocument
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class quoteInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The quote entry carries a payment frequency, a package string and optional receipt data,
        ''' written in that order.
        ''' </summary>
        Private paymentFrequencyField As paymentFrequency
        
        Private packageField As String
        
        Private receiptsInfoField As receiptsInfo
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property paymentFrequency() As paymentFrequency
            Get
                Return Me.paymentFrequencyField
            End Get
            Set
                Me.paymentFrequencyField = value
                Me.RaisePropertyChanged("paymentFrequency")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property [package]() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
                ' The event reports the name as package, without the brackets that escape the
                ' identifier in the declaration, which matches the name that binding sees.
                Me.RaisePropertyChanged("package")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable means a Nothing receiptsInfo is still written, as an element marked
        ''' xsi:nil="true", instead of being omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property receiptsInfo() As receiptsInfo
            Get
                Return Me.receiptsInfoField
            End Get
            Set
                Me.receiptsInfoField = value
                Me.RaisePropertyChanged("receiptsInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class issuePolicyDeatils
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private policyNumberField As String
        
        ''' <summary>
        ''' policyTypeField has no Specified flag, unlike paymentMode and currency.
        ''' </summary>
        Private policyTypeField As policyType
        
        Private policyIssuedField As issuePolicyDeatilsPolicyIssued
        
        ''' <summary>
        ''' startDate, expiryDate, paymentMode and currency each pair with a Boolean Specified field
        ''' that decides whether the value is written at all.
        ''' </summary>
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private expiryDateField As Date
        
        Private expiryDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' applicationDate has no Specified partner, so it is always written; if it was never
        ''' assigned, the default Date value goes out.
        ''' </summary>
        Private applicationDateField As Date
        
        Private statusField As String
        
        Private riskCountField As String
        
        Private paymentModeField As paymentMode
        
        Private paymentModeFieldSpecified As Boolean
        
        Private currencyField As currency
        
        Private currencyFieldSpecified As Boolean
        
        Private collectionDayField As String
        
        Private rcFolioNumberField As String
        
        Private subSegmentoNegocioField As String
        
        ''' <summary>
        ''' quoteInfo, vehicleInfo, customerDetails and coverageInfo are arrays serialized as
        ''' repeated sibling elements with no wrapper element around them.
        ''' </summary>
        Private quoteInfoField() As quoteInfo
        
        Private discountField As Decimal
        
        Private vehicleInfoField() As riskInfo
        
        Private customerDetailsField() As partyInfo
        
        Private coverageInfoField() As coverageInfo
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property policyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("policyNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property policyType() As policyType
            Get
                Return Me.policyTypeField
            End Get
            Set
                Me.policyTypeField = value
                Me.RaisePropertyChanged("policyType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property policyIssued() As issuePolicyDeatilsPolicyIssued
            Get
                Return Me.policyIssuedField
            End Get
            Set
                Me.policyIssuedField = value
                Me.RaisePropertyChanged("policyIssued")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar day, so a value set with a time of 14:30 loses
        ''' the time on the wire and comes back at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=3)>  _
        Public Property startDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                Me.RaisePropertyChanged("startDate")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag off the wire. XmlSerializer checks it before writing
        ''' startDate, so setting startDate while this stays False omits the element. When reading,
        ''' the serializer sets the flag to True whenever the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property startDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
                Me.RaisePropertyChanged("startDateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same date-only rule as startDate and is written only while
        ''' expiryDateSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=4)>  _
        Public Property expiryDate() As Date
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
                Me.RaisePropertyChanged("expiryDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Leaving this False drops expiryDate from the output even after the date has been
        ''' assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property expiryDateSpecified() As Boolean
            Get
                Return Me.expiryDateFieldSpecified
            End Get
            Set
                Me.expiryDateFieldSpecified = value
                Me.RaisePropertyChanged("expiryDateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=5)>  _
        Public Property applicationDate() As Date
            Get
                Return Me.applicationDateField
            End Get
            Set
                Me.applicationDateField = value
                Me.RaisePropertyChanged("applicationDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        ''' <summary>
        ''' xs:integer has no size limit, so the value is kept as a String; no numeric conversion
        ''' happens in this class and any text assigned is stored as is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer", Order:=7)>  _
        Public Property riskCount() As String
            Get
                Return Me.riskCountField
            End Get
            Set
                Me.riskCountField = value
                Me.RaisePropertyChanged("riskCount")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when paymentModeSpecified is True; otherwise the element is omitted
        ''' regardless of the value held.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property paymentMode() As paymentMode
            Get
                Return Me.paymentModeField
            End Get
            Set
                Me.paymentModeField = value
                Me.RaisePropertyChanged("paymentMode")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True by callers alongside paymentMode, since assigning paymentMode does
        ''' not change this flag.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property paymentModeSpecified() As Boolean
            Get
                Return Me.paymentModeFieldSpecified
            End Get
            Set
                Me.paymentModeFieldSpecified = value
                Me.RaisePropertyChanged("paymentModeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only while currencySpecified is True, using the same rule as paymentMode.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property currency() As currency
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
                Me.RaisePropertyChanged("currency")
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to False, so a new instance sends no currency element until this is set.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property currencySpecified() As Boolean
            Get
                Return Me.currencyFieldSpecified
            End Get
            Set
                Me.currencyFieldSpecified = value
                Me.RaisePropertyChanged("currencySpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same xs:integer-as-String mapping as riskCount.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer", Order:=10)>  _
        Public Property collectionDay() As String
            Get
                Return Me.collectionDayField
            End Get
            Set
                Me.collectionDayField = value
                Me.RaisePropertyChanged("collectionDay")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property rcFolioNumber() As String
            Get
                Return Me.rcFolioNumberField
            End Get
            Set
                Me.rcFolioNumberField = value
                Me.RaisePropertyChanged("rcFolioNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property subSegmentoNegocio() As String
            Get
                Return Me.subSegmentoNegocioField
            End Get
            Set
                Me.subSegmentoNegocioField = value
                Me.RaisePropertyChanged("subSegmentoNegocio")
            End Set
        End Property
        
        ''' <summary>
        ''' The explicit name keeps each entry's element name as quoteInfo, and a Nothing array
        ''' produces no quoteInfo elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("quoteInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property quoteInfo() As quoteInfo()
            Get
                Return Me.quoteInfoField
            End Get
            Set
                Me.quoteInfoField = value
                Me.RaisePropertyChanged("quoteInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal has no Specified flag here, so discount is always emitted and an unassigned
        ''' value goes out as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property discount() As Decimal
            Get
                Return Me.discountField
            End Get
            Set
                Me.discountField = value
                Me.RaisePropertyChanged("discount")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name vehicleInfo is fixed by the attribute even though the item type is
        ''' riskInfo. IsNullable makes Nothing entries inside the array appear as nil elements,
        ''' while a Nothing array writes nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("vehicleInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=15)>  _
        Public Property vehicleInfo() As riskInfo()
            Get
                Return Me.vehicleInfoField
            End Get
            Set
                Me.vehicleInfoField = value
                Me.RaisePropertyChanged("vehicleInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the vehicleInfo rules, with each element named customerDetails and carrying a
        ''' partyInfo.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customerDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=16)>  _
        Public Property customerDetails() As partyInfo()
            Get
                Return Me.customerDetailsField
            End Get
            Set
                Me.customerDetailsField = value
                Me.RaisePropertyChanged("customerDetails")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the vehicleInfo rules, with each element named coverageInfo and carrying a
        ''' coverageInfo item.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("coverageInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=17)>  _
        Public Property coverageInfo() As coverageInfo()
            Get
                Return Me.coverageInfoField
            End Get
            Set
                Me.coverageInfoField = value
                Me.RaisePropertyChanged("coverageInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each class builds its own PropertyChangedEventArgs, so a handler sees only the
            ' sender and the property name, never the old value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class issuanceResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private requestIdField As String
        
        Private userCodeField As String
        
        Private roleCodeField As String
        
        ''' <summary>
        ''' issuanceDetails and errorDetails are shaped differently on the wire: the first has a
        ''' wrapper element, the second does not.
        ''' </summary>
        Private issuanceDetailsField() As issuePolicyDeatils
        
        Private errorDetailsField() As errorDetails
        
        ''' <summary>
        ''' requestId, userCode and roleCode are plain strings, and a Nothing value leaves its
        ''' element out of the response.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property requestId() As String
            Get
                Return Me.requestIdField
            End Get
            Set
                Me.requestIdField = value
                Me.RaisePropertyChanged("requestId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property userCode() As String
            Get
                Return Me.userCodeField
            End Get
            Set
                Me.userCodeField = value
                Me.RaisePropertyChanged("userCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property roleCode() As String
            Get
                Return Me.roleCodeField
            End Get
            Set
                Me.roleCodeField = value
                Me.RaisePropertyChanged("roleCode")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArray produces an issuanceDetails wrapper element with one issuepolicyDeatils child
        ''' per entry. An empty array writes an empty wrapper, while Nothing omits the wrapper
        ''' altogether.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("issuepolicyDeatils", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property issuanceDetails() As issuePolicyDeatils()
            Get
                Return Me.issuanceDetailsField
            End Get
            Set
                Me.issuanceDetailsField = value
                Me.RaisePropertyChanged("issuanceDetails")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike issuanceDetails, these items are repeated directly as errorDetails elements with
        ''' no wrapper, and Nothing entries are written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("errorDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property errorDetails() As errorDetails()
            Get
                Return Me.errorDetailsField
            End Get
            Set
                Me.errorDetailsField = value
                Me.RaisePropertyChanged("errorDetails")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class quickQuoteInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' quickQuoteInfo repeats the first two members of quoteInfo without receiptsInfo; the two
        ''' classes share no base type, so a change to either pair of properties must be made in
        ''' both.
        ''' </summary>
        Private paymentFrequencyField As paymentFrequency
        
        Private packageField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property paymentFrequency() As paymentFrequency
            Get
                Return Me.paymentFrequencyField
            End Get
            Set
                Me.paymentFrequencyField = value
                Me.RaisePropertyChanged("paymentFrequency")
            End Set
        End Property
        
        ''' <summary>
        ''' Written second, after paymentFrequency, matching quoteInfo's order for the same two
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property [package]() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
                Me.RaisePropertyChanged("package")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Separate from quoteInfo's event, so a handler on one class never sees assignments made
        ''' to the other.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
