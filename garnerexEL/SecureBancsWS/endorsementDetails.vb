' Defines the XML-serializable message types that carry a policy endorsement to and from a SOAP
' web service through XmlSerializer. An endorsementResponse holds request identity codes, one
' endorsementDetails and an optional list of errors. endorsementDetails in turn nests one
' endorsePartyDetails and one endorseReceiptDetails, and the latter points to receiptsInfo values.
' endorseAgentInfo, endorsePaymentInfo and endorseCoverInfo are further shapes that no other class
' here refers to. Every class keeps its state in private backing fields, and every setter writes
' its field and then raises PropertyChanged with the property's name, so listeners and bound
' controls see each assignment.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SecureBancsWS

    ''' <summary>
    ''' XmlType puts this type in the service's schema namespace, while the Unqualified form on each
    ''' property writes the child elements with no namespace. Serializable allows runtime
    ''' serialization of the fields, DebuggerStepThrough makes the debugger step over these
    ''' accessors, and DesignerCategory("code") keeps the IDE from opening the class in a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorseReceiptDetails
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private riskNumberField As String

        Private currencyField As String

        ''' <summary>
        ''' Held as text, so the value passes through exactly as received; nothing in this class
        ''' parses or range-checks it.
        ''' </summary>
        Private totalReceiptsField As String

        ''' <summary>
        ''' The receipt data is split into a summary entry, a first entry and an array of the
        ''' remaining entries, each serialized as its own element in that order.
        ''' </summary>
        Private totalReceiptsInfoField As receiptsInfo

        Private firstReceiptDetailsField As receiptsInfo

        Private otherReceiptDetailsField() As receiptsInfo

        ''' <summary>
        ''' Order fixes riskNumber as the first child element. XmlSerializer rejects a type where
        ''' only some serialized members carry Order, so any property added here needs an Order
        ''' value too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property riskNumber() As String
            Get
                Return Me.riskNumberField
            End Get
            Set
                ' The field is stored before the event fires, so a handler that reads the property
                ' sees the new value. There is no equality check, so assigning the same value
                ' again still raises the event.
                Me.riskNumberField = value
                Me.RaisePropertyChanged("riskNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
                Me.RaisePropertyChanged("currency")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property totalReceipts() As String
            Get
                Return Me.totalReceiptsField
            End Get
            Set
                Me.totalReceiptsField = value
                Me.RaisePropertyChanged("totalReceipts")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property totalReceiptsInfo() As receiptsInfo
            Get
                Return Me.totalReceiptsInfoField
            End Get
            Set
                Me.totalReceiptsInfoField = value
                Me.RaisePropertyChanged("totalReceiptsInfo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property firstReceiptDetails() As receiptsInfo
            Get
                Return Me.firstReceiptDetailsField
            End Get
            Set
                Me.firstReceiptDetailsField = value
                Me.RaisePropertyChanged("firstReceiptDetails")
            End Set
        End Property

        ''' <summary>
        ''' With a name on XmlElement and no XmlArray attribute, each entry becomes a repeated
        ''' otherReceiptDetails sibling element with no wrapper. IsNullable writes a Nothing entry
        ''' as an empty element with xsi:nil="true". A Nothing array and an empty array both write
        ''' no elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("otherReceiptDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property otherReceiptDetails() As receiptsInfo()
            Get
                Return Me.otherReceiptDetailsField
            End Get
            Set
                Me.otherReceiptDetailsField = value
                Me.RaisePropertyChanged("otherReceiptDetails")
            End Set
        End Property

        ''' <summary>
        ''' Handlers receive this instance as sender and the exact property name passed to
        ''' RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters need no null check. The
        ''' name string must match the property name exactly, or bound controls will not refresh
        ''' that property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a risk number with a single partyInfo. endorsementDetails holds one of these at Order
    ''' 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorsePartyDetails
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private riskNumberField As String

        Private partyDetailsField As partyInfo

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property riskNumber() As String
            Get
                Return Me.riskNumberField
            End Get
            Set
                Me.riskNumberField = value
                Me.RaisePropertyChanged("riskNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property partyDetails() As partyInfo
            Get
                Return Me.partyDetailsField
            End Get
            Set
                ' Raised even when Nothing is assigned, so handlers must cope with a null current
                ' value.
                Me.partyDetailsField = value
                Me.RaisePropertyChanged("partyDetails")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Main endorsement payload, nested in endorsementResponse. Its elements are written from
    ''' policyNumber at Order 0 through endorsementDescription at Order 8, and a reader expects them
    ''' in that sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorsementDetails
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private policyNumberField As String

        Private endorsementNumberField As String

        Private endorsementReasonField As String

        ''' <summary>
        ''' effectiveDate and expiryDate are plain strings, so their format is neither checked nor
        ''' converted here. Only followupDate is a typed Date.
        ''' </summary>
        Private effectiveDateField As String

        ''' <summary>
        ''' Date is a value type and cannot be Nothing. With no followupDateSpecified companion,
        ''' this element is written on every serialization.
        ''' </summary>
        Private followupDateField As Date

        Private expiryDateField As String

        Private endorsePartyDetailsField As endorsePartyDetails

        Private endorsereceiptDetailsField As endorseReceiptDetails

        Private endorsementDescriptionField As String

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
        Public Property endorsementNumber() As String
            Get
                Return Me.endorsementNumberField
            End Get
            Set
                Me.endorsementNumberField = value
                Me.RaisePropertyChanged("endorsementNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property endorsementReason() As String
            Get
                Return Me.endorsementReasonField
            End Get
            Set
                Me.endorsementReasonField = value
                Me.RaisePropertyChanged("endorsementReason")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property effectiveDate() As String
            Get
                Return Me.effectiveDateField
            End Get
            Set
                Me.effectiveDateField = value
                Me.RaisePropertyChanged("effectiveDate")
            End Set
        End Property

        ''' <summary>
        ''' DataType "date" maps the value to xs:date, so only the calendar part is written and any
        ''' time of day is dropped. Reading gives midnight of that day. If the value is never
        ''' assigned, the minimum Date value is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=4)>  _
        Public Property followupDate() As Date
            Get
                Return Me.followupDateField
            End Get
            Set
                Me.followupDateField = value
                Me.RaisePropertyChanged("followupDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property expiryDate() As String
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
                Me.RaisePropertyChanged("expiryDate")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable is not set here, so a Nothing party block leaves the element out entirely.
        ''' endorsecoverageDetails differs: a Nothing there is still written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property endorsePartyDetails() As endorsePartyDetails
            Get
                Return Me.endorsePartyDetailsField
            End Get
            Set
                Me.endorsePartyDetailsField = value
                Me.RaisePropertyChanged("endorsePartyDetails")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property endorsereceiptDetails() As endorseReceiptDetails
            Get
                Return Me.endorsereceiptDetailsField
            End Get
            Set
                ' The field is spelled with a lowercase r, but the string passed on matches the
                ' public property name, which is what listeners compare against.
                Me.endorsereceiptDetailsField = value
                Me.RaisePropertyChanged("endorsereceiptDetails")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property endorsementDescription() As String
            Get
                Return Me.endorsementDescriptionField
            End Get
            Set
                Me.endorsementDescriptionField = value
                Me.RaisePropertyChanged("endorsementDescription")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Reply envelope for an endorsement call. It echoes the request, user and role codes ahead of
    ''' the endorsement payload and any error entries, in Order 0 to 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorsementResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private requestIdField As String

        Private userCodeField As String

        Private roleCodeField As String

        ''' <summary>
        ''' A single endorsementDetails per response. Callers read the outcome from here and from
        ''' errorDetails.
        ''' </summary>
        Private endorsementDetailsField As endorsementDetails

        Private errorDetailsField() As errorDetails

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

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property endorsementDetails() As endorsementDetails
            Get
                Return Me.endorsementDetailsField
            End Get
            Set
                Me.endorsementDetailsField = value
                Me.RaisePropertyChanged("endorsementDetails")
            End Set
        End Property

        ''' <summary>
        ''' Errors are written as repeated errorDetails sibling elements with no wrapper, and each
        ''' Nothing entry becomes an xsi:nil element. A caller that assigns this property can leave
        ''' it as Nothing or as an empty array, and both write nothing, so code checking for errors
        ''' should test both cases.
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

    ''' <summary>
    ''' Carries an agent reassignment as two codes, the current one at Order 0 and the replacement
    ''' at Order 1. Both are strings, and a Nothing code is omitted from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorseAgentInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private oldAgentCodeField As String

        Private newAgentCodeField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property oldAgentCode() As String
            Get
                Return Me.oldAgentCodeField
            End Get
            Set
                Me.oldAgentCodeField = value
                Me.RaisePropertyChanged("oldAgentCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property newAgentCode() As String
            Get
                Return Me.newAgentCodeField
            End Get
            Set
                Me.newAgentCodeField = value
                Me.RaisePropertyChanged("newAgentCode")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Uses XmlSerializer's Specified convention: each enum property has a Boolean partner named
    ''' after it plus "Specified", and the serializer consults that partner to decide whether the
    ''' element exists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorsePaymentInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private paymentFrequencyField As paymentFrequency

        ''' <summary>
        ''' False by default, so a fresh instance writes no paymentFrequency element even if a
        ''' frequency is assigned.
        ''' </summary>
        Private paymentFrequencyFieldSpecified As Boolean

        Private paymentModeField As paymentMode

        Private paymentModeFieldSpecified As Boolean

        Private paymentByAgentField As String

        ''' <summary>
        ''' Enums cannot be Nothing, so presence is controlled only by paymentFrequencySpecified.
        ''' Setting this property does not set the flag. A caller who assigns a frequency but leaves
        ''' the flag False gets no element in the XML. On read, the serializer sets the flag to True
        ''' when the element is present.
        ''' </summary>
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
        ''' XmlIgnore stops the flag from being written as its own element. The serializer still
        ''' finds it by its name pattern and uses it only to include or omit paymentFrequency.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property paymentFrequencySpecified() As Boolean
            Get
                Return Me.paymentFrequencyFieldSpecified
            End Get
            Set
                Me.paymentFrequencyFieldSpecified = value
                Me.RaisePropertyChanged("paymentFrequencySpecified")
            End Set
        End Property

        ''' <summary>
        ''' Follows the same rule as paymentFrequency: the value is written only while
        ''' paymentModeSpecified is True, and each setter leaves the other property unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property paymentMode() As paymentMode
            Get
                Return Me.paymentModeField
            End Get
            Set
                Me.paymentModeField = value
                Me.RaisePropertyChanged("paymentMode")
            End Set
        End Property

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
        ''' A string needs no Specified partner, because a Nothing value already leaves the element
        ''' out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property paymentByAgent() As String
            Get
                Return Me.paymentByAgentField
            End Get
            Set
                Me.paymentByAgentField = value
                Me.RaisePropertyChanged("paymentByAgent")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Describes a coverage change on one risk: the risk number, an action value, and the coverage
    ''' data it applies to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorseCoverInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private riskNumberField As String

        ''' <summary>
        ''' The action enum has no Specified partner, so the element is always written. If it is
        ''' never assigned, the enum's zero value goes out.
        ''' </summary>
        Private actionField As action

        Private endorsecoverageDetailsField As coverageInfo

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property riskNumber() As String
            Get
                Return Me.riskNumberField
            End Get
            Set
                Me.riskNumberField = value
                Me.RaisePropertyChanged("riskNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property action() As action
            Get
                Return Me.actionField
            End Get
            Set
                Me.actionField = value
                Me.RaisePropertyChanged("action")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable set to True means a Nothing coverage block is written as an element carrying
        ''' xsi:nil="true" instead of being omitted. The receiving side can then tell an explicit
        ''' empty coverage from a missing one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property endorsecoverageDetails() As coverageInfo
            Get
                Return Me.endorsecoverageDetailsField
            End Get
            Set
                Me.endorsecoverageDetailsField = value
                Me.RaisePropertyChanged("endorsecoverageDetails")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Builds a new PropertyChangedEventArgs on every call, whether or not any handler is
            ' attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
