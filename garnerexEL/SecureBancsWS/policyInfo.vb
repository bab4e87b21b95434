' Defines a data-transfer class whose public properties map one-to-one onto XML child elements, so
' that System.Xml.Serialization.XmlSerializer can read and write a policy record inside a
' web-service message. Each private field is exposed through a property, and every setter raises
' PropertyChanged so that bound UI or observers see each assignment. Date, Decimal and enum values
' cannot be Nothing, so each one is paired with a Boolean companion property ending in Specified,
' and the serializer consults that flag to decide whether the element appears at all. The Order
' values fix the element sequence that the serializer writes and expects on reading.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace SecureBancsWS

    ''' <summary>
    ''' Only the XML type is placed in the namespace given by XmlTypeAttribute, while every child
    ''' element is declared Unqualified and is therefore written with no namespace. A receiver
    ''' matching elements by qualified name must expect them without a prefix.
    ''' DesignerCategory("code") keeps designers from opening the class as a component, and
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class policyInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' String-typed fields need no Specified companion, because XmlSerializer leaves out an
        ''' element whose reference value is Nothing and writes an empty element for an empty
        ''' string. A maintainer can therefore tell "absent" from "blank" by Nothing versus empty.
        ''' </summary>
        Private fichaCodeField As String
        
        Private fichaVersionField As String
        
        Private fichaYearField As String
        
        Private subgroupField As String
        
        Private policyNumberField As String
        
        ''' <summary>
        ''' The field starts at the enum's zero value until something is assigned. That default is
        ''' written only when policyTypeFieldSpecified is True, so the pair must always be set
        ''' together.
        ''' </summary>
        Private policyTypeField As policyType
        
        ''' <summary>
        ''' This field backs policyTypeSpecified. It is False on a new instance, so an unset enum is
        ''' omitted rather than sent as its default member.
        ''' </summary>
        Private policyTypeFieldSpecified As Boolean
        
        Private companyIdField As String
        
        ''' <summary>
        ''' A Date left unassigned holds Date.MinValue (1 January of year 1, midnight). The paired
        ''' Specified flag is the only thing that keeps that placeholder out of the XML.
        ''' </summary>
        Private policyApplicationDateField As Date
        
        Private policyApplicationDateFieldSpecified As Boolean
        
        Private policyStartDateField As Date
        
        Private policyStartDateFieldSpecified As Boolean
        
        Private policyExpiryDateField As Date
        
        Private policyExpiryDateFieldSpecified As Boolean
        
        Private policyIssueDateField As Date
        
        Private policyIssueDateFieldSpecified As Boolean
        
        Private policyStatusField As String
        
        Private cancelDateField As Date
        
        Private cancelDateFieldSpecified As Boolean
        
        Private cancelReasonField As String
        
        Private groupIdField As String
        
        Private contractNumberField As String
        
        Private sectorField As String
        
        Private paymentModeField As paymentMode
        
        Private paymentModeFieldSpecified As Boolean
        
        Private currencyField As currency
        
        Private currencyFieldSpecified As Boolean
        
        Private policyDurationField As String
        
        Private policyDurationUnitField As policyDurationUnit
        
        Private policyDurationUnitFieldSpecified As Boolean
        
        Private paymentByAgentField As String
        
        Private businessTypeField As String
        
        Private policyFeePaymentFrequencyField As policyFeePaymentFrequency
        
        Private policyFeePaymentFrequencyFieldSpecified As Boolean
        
        Private bolsaApprovalCodeField As String
        
        Private bolsaPercentageField As String
        
        Private bolsaReserveIdField As String
        
        Private bolsaAmountField As String
        
        ''' <summary>
        ''' The field holds a plain array rather than a list. Replacing the whole array through the
        ''' property raises PropertyChanged, but changing one element in place raises nothing.
        ''' </summary>
        Private cupoCodeField() As String
        
        Private agentWorkOrderNumberField As String
        
        Private campaignCodeField() As String
        
        Private crossSellingCodeField As String
        
        Private commissionPercentageField As String
        
        Private previousPolicyField As String
        
        Private poliAnnualFactorField As String
        
        ''' <summary>
        ''' Decimal keeps the premium exact, with no binary rounding. XmlSerializer writes it with
        ''' XmlConvert in invariant culture, so 1234.5 always goes out as "1234.5" whatever the
        ''' thread culture is.
        ''' </summary>
        Private netPremiumField As Decimal
        
        Private netPremiumFieldSpecified As Boolean
        
        Private salesChannelIdField As String
        
        Private businessTypeCCField As String
        
        Private organizationIDField As String
        
        Private organizationNameField As String
        
        Private collectionDayField As String
        
        Private rcFolioNumberField As String
        
        Private subSegmentoNegocioField As String
        
        Private underwritingField As String
        
        Private authorizedField As String
        
        ''' <summary>
        ''' Order numbers run 0 to 44 over the serialized properties, and XmlSerializer requires
        ''' Order on every element member once any member uses it. A new serialized property
        ''' therefore needs its own unique Order, or building the serializer fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property fichaCode() As String
            Get
                Return Me.fichaCodeField
            End Get
            Set
                Me.fichaCodeField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' so listeners may receive repeated notifications for an unchanged value.
                Me.RaisePropertyChanged("fichaCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property fichaVersion() As String
            Get
                Return Me.fichaVersionField
            End Get
            Set
                Me.fichaVersionField = value
                Me.RaisePropertyChanged("fichaVersion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property fichaYear() As String
            Get
                Return Me.fichaYearField
            End Get
            Set
                Me.fichaYearField = value
                Me.RaisePropertyChanged("fichaYear")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property subgroup() As String
            Get
                Return Me.subgroupField
            End Get
            Set
                Me.subgroupField = value
                Me.RaisePropertyChanged("subgroup")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property policyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("policyNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' The enum goes out as its member name, or as its XmlEnum name if the enum declares one.
        ''' Assigning a numeric value that the enum does not define makes serialization throw
        ''' InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property policyType() As policyType
            Get
                Return Me.policyTypeField
            End Get
            Set
                Me.policyTypeField = value
                Me.RaisePropertyChanged("policyType")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore stops the flag from being written as an element of its own. XmlSerializer
        ''' still recognizes the name pattern: when writing, a False value suppresses the policyType
        ''' element, and when reading, the serializer sets the flag to True if the element was
        ''' present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property policyTypeSpecified() As Boolean
            Get
                Return Me.policyTypeFieldSpecified
            End Get
            Set
                Me.policyTypeFieldSpecified = value
                Me.RaisePropertyChanged("policyTypeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property companyId() As String
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
                Me.RaisePropertyChanged("companyId")
            End Set
        End Property
        
        ''' <summary>
        ''' With no DataType given, this Date is written as xs:dateTime, including the time of day.
        ''' How the offset is written depends on the value's DateTimeKind: Local values carry the
        ''' machine's offset, Utc values carry a Z, and Unspecified values carry no zone.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property policyApplicationDate() As Date
            Get
                Return Me.policyApplicationDateField
            End Get
            Set
                Me.policyApplicationDateField = value
                Me.RaisePropertyChanged("policyApplicationDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting policyApplicationDate alone does not set this flag, so a caller who assigns the
        ''' date but leaves the flag False sends a message without the date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property policyApplicationDateSpecified() As Boolean
            Get
                Return Me.policyApplicationDateFieldSpecified
            End Get
            Set
                Me.policyApplicationDateFieldSpecified = value
                Me.RaisePropertyChanged("policyApplicationDateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property policyStartDate() As Date
            Get
                Return Me.policyStartDateField
            End Get
            Set
                Me.policyStartDateField = value
                Me.RaisePropertyChanged("policyStartDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property policyStartDateSpecified() As Boolean
            Get
                Return Me.policyStartDateFieldSpecified
            End Get
            Set
                Me.policyStartDateFieldSpecified = value
                Me.RaisePropertyChanged("policyStartDateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property policyExpiryDate() As Date
            Get
                Return Me.policyExpiryDateField
            End Get
            Set
                Me.policyExpiryDateField = value
                Me.RaisePropertyChanged("policyExpiryDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property policyExpiryDateSpecified() As Boolean
            Get
                Return Me.policyExpiryDateFieldSpecified
            End Get
            Set
                Me.policyExpiryDateFieldSpecified = value
                Me.RaisePropertyChanged("policyExpiryDateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property policyIssueDate() As Date
            Get
                Return Me.policyIssueDateField
            End Get
            Set
                Me.policyIssueDateField = value
                Me.RaisePropertyChanged("policyIssueDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property policyIssueDateSpecified() As Boolean
            Get
                Return Me.policyIssueDateFieldSpecified
            End Get
            Set
                Me.policyIssueDateFieldSpecified = value
                Me.RaisePropertyChanged("policyIssueDateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property policyStatus() As String
            Get
                Return Me.policyStatusField
            End Get
            Set
                Me.policyStatusField = value
                Me.RaisePropertyChanged("policyStatus")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType "date" maps this member to xs:date, so only the calendar day is written, for
        ''' example 2020-03-15. Any time of day on the value is dropped, unlike the other Date
        ''' properties, which carry a full timestamp.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=12)>  _
        Public Property cancelDate() As Date
            Get
                Return Me.cancelDateField
            End Get
            Set
                Me.cancelDateField = value
                Me.RaisePropertyChanged("cancelDate")
            End Set
        End Property
        
        ''' <summary>
        ''' When reading, this flag becomes True only if a cancelDate element arrived. A reader
        ''' should test it before trusting cancelDate, which otherwise holds Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cancelDateSpecified() As Boolean
            Get
                Return Me.cancelDateFieldSpecified
            End Get
            Set
                Me.cancelDateFieldSpecified = value
                Me.RaisePropertyChanged("cancelDateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property cancelReason() As String
            Get
                Return Me.cancelReasonField
            End Get
            Set
                Me.cancelReasonField = value
                Me.RaisePropertyChanged("cancelReason")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property groupId() As String
            Get
                Return Me.groupIdField
            End Get
            Set
                Me.groupIdField = value
                Me.RaisePropertyChanged("groupId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property contractNumber() As String
            Get
                Return Me.contractNumberField
            End Get
            Set
                Me.contractNumberField = value
                Me.RaisePropertyChanged("contractNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property sector() As String
            Get
                Return Me.sectorField
            End Get
            Set
                Me.sectorField = value
                Me.RaisePropertyChanged("sector")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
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
        ''' The property and its enum type share the name currency. VB resolves "As currency" to the
        ''' type, so the property name does not hide the type here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property currency() As currency
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
                Me.RaisePropertyChanged("currency")
            End Set
        End Property
        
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
        ''' DataType "integer" declares xs:integer in the schema while the value is kept as a
        ''' String. Digits of any length pass through without numeric conversion, and this class
        ''' performs no numeric check of its own on assignment.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer", Order:=19)>  _
        Public Property policyDuration() As String
            Get
                Return Me.policyDurationField
            End Get
            Set
                Me.policyDurationField = value
                Me.RaisePropertyChanged("policyDuration")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property policyDurationUnit() As policyDurationUnit
            Get
                Return Me.policyDurationUnitField
            End Get
            Set
                Me.policyDurationUnitField = value
                Me.RaisePropertyChanged("policyDurationUnit")
            End Set
        End Property
        
        ''' <summary>
        ''' The unit and its flag are independent of policyDuration. A duration string can be sent
        ''' with no unit if this flag stays False, and the reverse is also possible.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property policyDurationUnitSpecified() As Boolean
            Get
                Return Me.policyDurationUnitFieldSpecified
            End Get
            Set
                Me.policyDurationUnitFieldSpecified = value
                Me.RaisePropertyChanged("policyDurationUnitSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property paymentByAgent() As String
            Get
                Return Me.paymentByAgentField
            End Get
            Set
                Me.paymentByAgentField = value
                Me.RaisePropertyChanged("paymentByAgent")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)>  _
        Public Property businessType() As String
            Get
                Return Me.businessTypeField
            End Get
            Set
                Me.businessTypeField = value
                Me.RaisePropertyChanged("businessType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)>  _
        Public Property policyFeePaymentFrequency() As policyFeePaymentFrequency
            Get
                Return Me.policyFeePaymentFrequencyField
            End Get
            Set
                Me.policyFeePaymentFrequencyField = value
                Me.RaisePropertyChanged("policyFeePaymentFrequency")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property policyFeePaymentFrequencySpecified() As Boolean
            Get
                Return Me.policyFeePaymentFrequencyFieldSpecified
            End Get
            Set
                Me.policyFeePaymentFrequencyFieldSpecified = value
                Me.RaisePropertyChanged("policyFeePaymentFrequencySpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)>  _
        Public Property bolsaApprovalCode() As String
            Get
                Return Me.bolsaApprovalCodeField
            End Get
            Set
                Me.bolsaApprovalCodeField = value
                Me.RaisePropertyChanged("bolsaApprovalCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=25)>  _
        Public Property bolsaPercentage() As String
            Get
                Return Me.bolsaPercentageField
            End Get
            Set
                Me.bolsaPercentageField = value
                Me.RaisePropertyChanged("bolsaPercentage")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=26)>  _
        Public Property bolsaReserveId() As String
            Get
                Return Me.bolsaReserveIdField
            End Get
            Set
                Me.bolsaReserveIdField = value
                Me.RaisePropertyChanged("bolsaReserveId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=27)>  _
        Public Property bolsaAmount() As String
            Get
                Return Me.bolsaAmountField
            End Get
            Set
                Me.bolsaAmountField = value
                Me.RaisePropertyChanged("bolsaAmount")
            End Set
        End Property
        
        ''' <summary>
        ''' Giving XmlElementAttribute an explicit name on an array means the array has no wrapper
        ''' element. Each item becomes its own sibling cupoCode element, so three codes produce
        ''' three consecutive cupoCode elements, and a Nothing array produces none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("cupoCode", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=28)>  _
        Public Property cupoCode() As String()
            Get
                Return Me.cupoCodeField
            End Get
            Set
                Me.cupoCodeField = value
                Me.RaisePropertyChanged("cupoCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=29)>  _
        Public Property agentWorkOrderNumber() As String
            Get
                Return Me.agentWorkOrderNumberField
            End Get
            Set
                Me.agentWorkOrderNumberField = value
                Me.RaisePropertyChanged("agentWorkOrderNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' The repeated campaignCode elements follow the same unwrapped layout as cupoCode. On
        ''' reading, all consecutive campaignCode elements are collected into one new array that
        ''' replaces any previous value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("campaignCode", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=30)>  _
        Public Property campaignCode() As String()
            Get
                Return Me.campaignCodeField
            End Get
            Set
                Me.campaignCodeField = value
                Me.RaisePropertyChanged("campaignCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=31)>  _
        Public Property crossSellingCode() As String
            Get
                Return Me.crossSellingCodeField
            End Get
            Set
                Me.crossSellingCodeField = value
                Me.RaisePropertyChanged("crossSellingCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=32)>  _
        Public Property commissionPercentage() As String
            Get
                Return Me.commissionPercentageField
            End Get
            Set
                Me.commissionPercentageField = value
                Me.RaisePropertyChanged("commissionPercentage")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=33)>  _
        Public Property previousPolicy() As String
            Get
                Return Me.previousPolicyField
            End Get
            Set
                Me.previousPolicyField = value
                Me.RaisePropertyChanged("previousPolicy")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=34)>  _
        Public Property poliAnnualFactor() As String
            Get
                Return Me.poliAnnualFactorField
            End Get
            Set
                Me.poliAnnualFactorField = value
                Me.RaisePropertyChanged("poliAnnualFactor")
            End Set
        End Property
        
        ''' <summary>
        ''' The default of zero is indistinguishable from a genuine zero premium. Only
        ''' netPremiumSpecified says whether the element carries a real value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=35)>  _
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
        ''' To send a premium of zero explicitly, set this flag to True. Leaving it False omits the
        ''' element entirely, whatever value netPremium holds.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=36)>  _
        Public Property salesChannelId() As String
            Get
                Return Me.salesChannelIdField
            End Get
            Set
                Me.salesChannelIdField = value
                Me.RaisePropertyChanged("salesChannelId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=37)>  _
        Public Property businessTypeCC() As String
            Get
                Return Me.businessTypeCCField
            End Get
            Set
                Me.businessTypeCCField = value
                Me.RaisePropertyChanged("businessTypeCC")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=38)>  _
        Public Property organizationID() As String
            Get
                Return Me.organizationIDField
            End Get
            Set
                Me.organizationIDField = value
                Me.RaisePropertyChanged("organizationID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=39)>  _
        Public Property organizationName() As String
            Get
                Return Me.organizationNameField
            End Get
            Set
                Me.organizationNameField = value
                Me.RaisePropertyChanged("organizationName")
            End Set
        End Property
        
        ''' <summary>
        ''' Like policyDuration, this member is typed as xs:integer in the schema but stored as a
        ''' String. Its text is written verbatim, without parsing or range checks in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer", Order:=40)>  _
        Public Property collectionDay() As String
            Get
                Return Me.collectionDayField
            End Get
            Set
                Me.collectionDayField = value
                Me.RaisePropertyChanged("collectionDay")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=41)>  _
        Public Property rcFolioNumber() As String
            Get
                Return Me.rcFolioNumberField
            End Get
            Set
                Me.rcFolioNumberField = value
                Me.RaisePropertyChanged("rcFolioNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=42)>  _
        Public Property subSegmentoNegocio() As String
            Get
                Return Me.subSegmentoNegocioField
            End Get
            Set
                Me.subSegmentoNegocioField = value
                Me.RaisePropertyChanged("subSegmentoNegocio")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=43)>  _
        Public Property underwriting() As String
            Get
                Return Me.underwritingField
            End Get
            Set
                Me.underwritingField = value
                Me.RaisePropertyChanged("underwriting")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 44 is the last position, so authorized is always written as the final child
        ''' element. A new member added after it needs Order 45 or higher to keep the sequence the
        ''' service expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=44)>  _
        Public Property authorized() As String
            Get
                Return Me.authorizedField
            End Get
            Set
                Me.authorizedField = value
                Me.RaisePropertyChanged("authorized")
            End Set
        End Property
        
        ''' <summary>
        ''' Every property setter is a publisher of this event through RaisePropertyChanged. During
        ''' deserialization the serializer assigns through those setters on a new instance, so
        ''' events fire before any handler could have subscribed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The method is Protected, so a derived class can raise notifications for members it adds.
        ''' The propertyName argument is a literal string in each setter, and it must be edited by
        ''' hand whenever a property is renamed, or listeners will watch the wrong name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so this call needs no null
            ' check. Handlers run synchronously on the thread that performed the assignment.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
