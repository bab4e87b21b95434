' Data classes that carry a policy issuance request into and out of XML through XmlSerializer.
' issuanceRequest wraps one issuance, which holds the caller's codes, an issuePolicyInfo with
' amounts and arrays of risk, customer, card and agent entries, and arrays of packageCoverInfo and
' quickQuoteInfo; packageCoverInfo in turn holds an array of coverageInfo. Each class keeps every
' value in a private field and exposes it through a property whose setter stores the value and
' then raises PropertyChanged with the property's name. The attributes alone shape the XML: Order
' fixes the element sequence, arrays become repeated sibling elements, and each Specified flag
' decides whether its value-type partner is written at all.
Option Strict On
Option Explicit On


Namespace SecureBancsWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class packageCoverInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One package entry as it appears under issuance: a payment frequency, a package string
        ''' and the coverages that belong to it. No field is initialised here, so the string and the
        ''' array start as Nothing, and XmlSerializer writes no element for a Nothing member.
        ''' </summary>
        Private paymentFrequencyField As paymentFrequency
        
        Private packageField As String
        
        ''' <summary>
        ''' Serialized as one riskCoverDetails element per array entry with no wrapping element
        ''' around them, because the property carries XmlElementAttribute rather than
        ''' XmlArrayAttribute.
        ''' </summary>
        Private riskCoverDetailsField() As coverageInfo
        
        ''' <summary>
        ''' Order numbers give the sequence of child elements, here paymentFrequency, package,
        ''' riskCoverDetails. XmlSerializer refuses a type where some serialized members carry Order
        ''' and others do not, so any property added to this class needs an Order value too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property paymentFrequency() As paymentFrequency
            Get
                Return Me.paymentFrequencyField
            End Get
            Set
                ' The field is written before the event fires, so a handler that reads the
                ' property back already sees the new value. There is no equality check, so
                ' assigning the same value again still raises the event.
                Me.paymentFrequencyField = value
                Me.RaisePropertyChanged("paymentFrequency")
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets only escape the identifier; the member name, and so the XML element name,
        ''' is package.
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
        
        ''' <summary>
        ''' The explicit element name keeps each array entry named riskCoverDetails even though the
        ''' array type is coverageInfo.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("riskCoverDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property riskCoverDetails() As coverageInfo()
            Get
                Return Me.riskCoverDetailsField
            End Get
            Set
                ' Only replacing the whole array raises the event; changing an entry inside the
                ' existing array goes through no setter here and raises nothing.
                Me.riskCoverDetailsField = value
                Me.RaisePropertyChanged("riskCoverDetails")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only from RaisePropertyChanged, which every property setter in this class calls.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds PropertyChangedEventArgs from the name passed in and invokes the subscribed
        ''' handlers with this object as sender. The name is a plain string, so a renamed property
        ''' must also get its string changed or listeners will watch a name that never arrives.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the delegate Visual Basic keeps behind the PropertyChanged
            ' event. Copying it to a local means a handler removed on another thread between the
            ' check and the call cannot leave the call on Nothing.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the handler is Nothing and the setter just stores the value.
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class issuePolicyInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The policy body of an issuance: a nested policyInfo, three decimal amounts each paired
        ''' with a Specified flag, and four repeated lists for risks, customers, cards and agents,
        ''' serialized in that order.
        ''' </summary>
        Private issuancePolicyInfoField As policyInfo
        
        ''' <summary>
        ''' A Decimal cannot be Nothing, so an unset amount reads as 0; the paired Specified flag
        ''' below is what separates "not sent" from "sent as zero".
        ''' </summary>
        Private sumInsuredField As Decimal
        
        ''' <summary>
        ''' Read by XmlSerializer, by naming convention, to decide whether the sumInsured element is
        ''' written, and set True by it when that element is present in incoming XML.
        ''' </summary>
        Private sumInsuredFieldSpecified As Boolean
        
        Private netPremiumField As Decimal
        
        Private netPremiumFieldSpecified As Boolean
        
        Private taxField As Decimal
        
        Private taxFieldSpecified As Boolean
        
        Private issuanceRiskInfoField() As riskInfo
        
        Private issuanceCustomerInfoField() As partyInfo
        
        Private issuanceCardInfoField() As cardInfo
        
        Private issuanceAgentInfoField() As agentInfo
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property issuancePolicyInfo() As policyInfo
            Get
                Return Me.issuancePolicyInfoField
            End Get
            Set
                Me.issuancePolicyInfoField = value
                Me.RaisePropertyChanged("issuancePolicyInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property sumInsured() As Decimal
            Get
                Return Me.sumInsuredField
            End Get
            Set
                ' Setting the amount does not touch sumInsuredSpecified. For example, sumInsured =
                ' 250000 with sumInsuredSpecified still False produces no sumInsured element, so
                ' callers must set both.
                Me.sumInsuredField = value
                Me.RaisePropertyChanged("sumInsured")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; it only gates its partner element
        ''' through the Specified naming convention.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property sumInsuredSpecified() As Boolean
            Get
                Return Me.sumInsuredFieldSpecified
            End Get
            Set
                Me.sumInsuredFieldSpecified = value
                Me.RaisePropertyChanged("sumInsuredSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Works like sumInsured: written only while netPremiumSpecified is True, so a premium of 0
        ''' is sent only when the flag has been set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property netPremium() As Decimal
            Get
                Return Me.netPremiumField
            End Get
            Set
                Me.netPremiumField = value
                Me.RaisePropertyChanged("netPremium")
            End Set
        End Property
        
        ''' <summary>
        ''' Gates the netPremium element exactly as sumInsuredSpecified gates sumInsured, and is set
        ''' True on reading when netPremium is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property netPremiumSpecified() As Boolean
            Get
                Return Me.netPremiumFieldSpecified
            End Get
            Set
                Me.netPremiumFieldSpecified = value
                Me.RaisePropertyChanged("netPremiumSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' With tax = 0 and taxSpecified = True a tax element holding 0 is written; with
        ''' taxSpecified = False nothing is written whatever tax holds.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property tax() As Decimal
            Get
                Return Me.taxField
            End Get
            Set
                Me.taxField = value
                Me.RaisePropertyChanged("tax")
            End Set
        End Property
        
        ''' <summary>
        ''' Gates the tax element; like the other two flags it starts False, so a freshly built
        ''' object sends none of the three amounts.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxSpecified() As Boolean
            Get
                Return Me.taxFieldSpecified
            End Get
            Set
                Me.taxFieldSpecified = value
                Me.RaisePropertyChanged("taxSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' One issuanceRiskInfo element per entry, placed after the three amounts; a Nothing or
        ''' empty array writes no such elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("issuanceRiskInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property issuanceRiskInfo() As riskInfo()
            Get
                Return Me.issuanceRiskInfoField
            End Get
            Set
                ' Replacing the array raises the event; edits to the riskInfo entries it holds do
                ' not.
                Me.issuanceRiskInfoField = value
                Me.RaisePropertyChanged("issuanceRiskInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated issuanceCustomerInfo elements, one per partyInfo entry, following the risk
        ''' entries.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("issuanceCustomerInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property issuanceCustomerInfo() As partyInfo()
            Get
                Return Me.issuanceCustomerInfoField
            End Get
            Set
                Me.issuanceCustomerInfoField = value
                Me.RaisePropertyChanged("issuanceCustomerInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated issuanceCardInfo elements, one per cardInfo entry, following the customer
        ''' entries.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("issuanceCardInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property issuanceCardInfo() As cardInfo()
            Get
                Return Me.issuanceCardInfoField
            End Get
            Set
                Me.issuanceCardInfoField = value
                Me.RaisePropertyChanged("issuanceCardInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated issuanceAgentInfo elements, one per agentInfo entry; this is the last element
        ''' written for the policy body.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("issuanceAgentInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property issuanceAgentInfo() As agentInfo()
            Get
                Return Me.issuanceAgentInfoField
            End Get
            Set
                Me.issuanceAgentInfoField = value
                Me.RaisePropertyChanged("issuanceAgentInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in packageCoverInfo: the delegate is copied to a local, checked, then
        ''' invoked with this object as sender and the given name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Partial Public Class cardInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Card and account details for one card entry, typed under the common namespace rather
        ''' than the main one. Every value except activeCard is held as a string and written exactly
        ''' as stored, with no format or length check in this class.
        ''' </summary>
        Private typeOfOperationField As String
        
        ''' <summary>
        ''' A Boolean defaults to False, so like the decimal amounts it needs activeCardSpecified to
        ''' say whether it is sent at all.
        ''' </summary>
        Private activeCardField As Boolean
        
        ''' <summary>
        ''' When False, activeCard is left out of the XML even if it is True; XmlSerializer sets it
        ''' True when reading an activeCard element.
        ''' </summary>
        Private activeCardFieldSpecified As Boolean
        
        Private prioritySequenceNumberField As String
        
        Private memberSinceField As String
        
        Private cardNumberField As String
        
        Private accountNumberField As String
        
        Private expiryMonthYearField As String
        
        Private clabeNumberField As String
        
        Private plasticNumberField As String
        
        Private firstNameField As String
        
        Private fathersLastNameField As String
        
        Private mothersLastNameField As String
        
        Private securityCodeField As String
        
        Private inmediatePaymentField As String
        
        Private bankCodeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property typeOfOperation() As String
            Get
                Return Me.typeOfOperationField
            End Get
            Set
                Me.typeOfOperationField = value
                Me.RaisePropertyChanged("typeOfOperation")
            End Set
        End Property
        
        ''' <summary>
        ''' For example, activeCard = True with activeCardSpecified = False writes no activeCard
        ''' element, so the receiver cannot tell True from unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property activeCard() As Boolean
            Get
                Return Me.activeCardField
            End Get
            Set
                Me.activeCardField = value
                Me.RaisePropertyChanged("activeCard")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property activeCardSpecified() As Boolean
            Get
                Return Me.activeCardFieldSpecified
            End Get
            Set
                ' Raises its own change notification, separate from activeCard, so listeners
                ' watching only activeCard do not hear when the flag changes.
                Me.activeCardFieldSpecified = value
                Me.RaisePropertyChanged("activeCardSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property prioritySequenceNumber() As String
            Get
                Return Me.prioritySequenceNumberField
            End Get
            Set
                Me.prioritySequenceNumberField = value
                Me.RaisePropertyChanged("prioritySequenceNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property memberSince() As String
            Get
                Return Me.memberSinceField
            End Get
            Set
                Me.memberSinceField = value
                Me.RaisePropertyChanged("memberSince")
            End Set
        End Property
        
        ''' <summary>
        ''' Strings are stored and serialized as given; leading zeros or spaces stay in place
        ''' because nothing here parses or trims them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property cardNumber() As String
            Get
                Return Me.cardNumberField
            End Get
            Set
                Me.cardNumberField = value
                Me.RaisePropertyChanged("cardNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property accountNumber() As String
            Get
                Return Me.accountNumberField
            End Get
            Set
                Me.accountNumberField = value
                Me.RaisePropertyChanged("accountNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property expiryMonthYear() As String
            Get
                Return Me.expiryMonthYearField
            End Get
            Set
                Me.expiryMonthYearField = value
                Me.RaisePropertyChanged("expiryMonthYear")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property clabeNumber() As String
            Get
                Return Me.clabeNumberField
            End Get
            Set
                Me.clabeNumberField = value
                Me.RaisePropertyChanged("clabeNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property plasticNumber() As String
            Get
                Return Me.plasticNumberField
            End Get
            Set
                Me.plasticNumberField = value
                Me.RaisePropertyChanged("plasticNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
                Me.RaisePropertyChanged("firstName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property fathersLastName() As String
            Get
                Return Me.fathersLastNameField
            End Get
            Set
                Me.fathersLastNameField = value
                Me.RaisePropertyChanged("fathersLastName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property mothersLastName() As String
            Get
                Return Me.mothersLastNameField
            End Get
            Set
                Me.mothersLastNameField = value
                Me.RaisePropertyChanged("mothersLastName")
            End Set
        End Property
        
        ''' <summary>
        ''' PropertyChangedEventArgs carries only the property name, so handlers that want the new
        ''' value must read it back from the object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property securityCode() As String
            Get
                Return Me.securityCodeField
            End Get
            Set
                Me.securityCodeField = value
                Me.RaisePropertyChanged("securityCode")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name follows the member name as spelled, so inmediatePayment is also the XML
        ''' element name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property inmediatePayment() As String
            Get
                Return Me.inmediatePaymentField
            End Get
            Set
                Me.inmediatePaymentField = value
                Me.RaisePropertyChanged("inmediatePayment")
            End Set
        End Property
        
        ''' <summary>
        ''' bankCode has Order 14 and is the last element written for a card entry.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property bankCode() As String
            Get
                Return Me.bankCodeField
            End Get
            Set
                Me.bankCodeField = value
                Me.RaisePropertyChanged("bankCode")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same delegate-copy pattern as the other classes; each class raises only its own event,
        ''' so nested objects notify their own subscribers, not their parent's.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class issuance
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Top-level content of an issuance call: user, role and request identifiers, a product
        ''' code and operation type, the policy body, a Boolean flag with its Specified partner, and
        ''' the package and quick-quote lists, written in that order.
        ''' </summary>
        Private userCodeField As String
        
        Private roleCodeField As String
        
        Private requestIdField As String
        
        Private productCodeField As productCode
        
        Private typeOperationField As issuanceTypeOperation
        
        Private issuePolicyInfoField As issuePolicyInfo
        
        ''' <summary>
        ''' Written only when carruselValidationSpecified is True; otherwise the element is omitted
        ''' whatever value this field holds.
        ''' </summary>
        Private carruselValidationField As Boolean
        
        ''' <summary>
        ''' Set True by XmlSerializer when a carruselValidation element is read; starts False, so a
        ''' new issuance sends no such element until it is set.
        ''' </summary>
        Private carruselValidationFieldSpecified As Boolean
        
        Private packageCoverInfoField() As packageCoverInfo
        
        Private quickQuoteInfoField() As quickQuoteInfo
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property requestId() As String
            Get
                Return Me.requestIdField
            End Get
            Set
                ' requestId is stored as given; nothing here generates, checks or deduplicates it.
                Me.requestIdField = value
                Me.RaisePropertyChanged("requestId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property productCode() As productCode
            Get
                Return Me.productCodeField
            End Get
            Set
                Me.productCodeField = value
                Me.RaisePropertyChanged("productCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property typeOperation() As issuanceTypeOperation
            Get
                Return Me.typeOperationField
            End Get
            Set
                Me.typeOperationField = value
                Me.RaisePropertyChanged("typeOperation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property issuePolicyInfo() As issuePolicyInfo
            Get
                Return Me.issuePolicyInfoField
            End Get
            Set
                ' Raises when a different issuePolicyInfo object is assigned. Changes made inside
                ' the nested object raise that object's own event, not this one, so listeners must
                ' subscribe at each level they care about.
                Me.issuePolicyInfoField = value
                Me.RaisePropertyChanged("issuePolicyInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property carruselValidation() As Boolean
            Get
                Return Me.carruselValidationField
            End Get
            Set
                Me.carruselValidationField = value
                Me.RaisePropertyChanged("carruselValidation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property carruselValidationSpecified() As Boolean
            Get
                Return Me.carruselValidationFieldSpecified
            End Get
            Set
                Me.carruselValidationFieldSpecified = value
                Me.RaisePropertyChanged("carruselValidationSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' One packageCoverInfo element per entry, each holding its own repeated riskCoverDetails;
        ''' a Nothing array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("packageCoverInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property packageCoverInfo() As packageCoverInfo()
            Get
                Return Me.packageCoverInfoField
            End Get
            Set
                Me.packageCoverInfoField = value
                Me.RaisePropertyChanged("packageCoverInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' One quickQuoteInfo element per entry; this is the last element written inside issuance.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("quickQuoteInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property quickQuoteInfo() As quickQuoteInfo()
            Get
                Return Me.quickQuoteInfoField
            End Get
            Set
                Me.quickQuoteInfoField = value
                Me.RaisePropertyChanged("quickQuoteInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged for this issuance only, using the copied delegate so that a
        ''' handler removed concurrently does not cause a call on Nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class issuanceRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single-member wrapper: serializing an issuanceRequest produces one issuance element, or
        ''' none when this field is Nothing.
        ''' </summary>
        Private issuanceField As issuance
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property issuance() As issuance
            Get
                Return Me.issuanceField
            End Get
            Set
                ' Assigning a new issuance raises this wrapper's event; edits made inside the
                ' issuance object do not.
                Me.issuanceField = value
                Me.RaisePropertyChanged("issuance")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as above; with nothing subscribed the setter only stores the field.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
